' Stand-in for the Revit API (Autodesk.Revit.DB.Document): a model held in memory, read from a
' plain text model file. The add-in's families\*.rte and models\*.rvt files are in this format:
'
' # Revit stand-in model file. One line a type or an element; fields separated by ";".
' # Blank lines and lines starting with # are ignored. Numbers use "." as decimal separator
' # and are in Revit's internal units (feet, square feet).
' # TYPE;<id>;<WallType|RoofType|FloorType>;<type name>[;<parameter>=<number>]...
' # ELEMENT;<id>;<Wall|Floor|RoofBase>;<type id>[;<parameter>=<number>]...
' TYPE;1;WallType;Muro ladrillo 24;Costo=35.5;Anchura=0.79
' ELEMENT;10;Wall;1;HOST_AREA_COMPUTED=107.6;CURVE_ELEM_LENGTH=16.4
'
' Ids are whole numbers, unique in the file. An ELEMENT's type id names a TYPE of the matching
' kind (Wall: WallType, Floor: FloorType, RoofBase: RoofType) anywhere in the file. Fields are
' trimmed; empty parameter fields are skipped. A type's parameters (e.g. Costo, Anchura) are
' read through Element.Parameters; an element's (HOST_AREA_COMPUTED, CURVE_ELEM_LENGTH) through
' Element.get_Parameter(BuiltInParameter) and Element.Parameters.
'
' As in Revit, every change (Delete, SetDefaultElementTypeId, setting an element's type,
' ElementTransformUtils.CopyElements, NewElement) needs a started transaction on the document.

Namespace Autodesk.Revit.DB

    Public Class Document

        ' The instance kinds and the type kind each one takes.
        Private Shared ReadOnly TypeKindOf As New Dictionary(Of String, String) From {
            {"Wall", "WallType"}, {"Floor", "FloorType"}, {"RoofBase", "RoofType"}}

        Private ReadOnly elementList As New List(Of Element)
        Private ReadOnly byId As New Dictionary(Of Integer, Element)
        Private defaultTypes As New Dictionary(Of ElementTypeGroup, ElementId)
        Private nextId As Integer = 1
        Private closed As Boolean

        Friend OpenTransaction As Transaction
        Friend ReadOnly EpisodeId As String

        Private Sub New(pathName As String)
            Me.PathName = pathName
            ' A GUID derived from the path, so that UniqueIds stay the same each time the file is read.
            Using md5 = Security.Cryptography.MD5.Create()
                EpisodeId = New Guid(md5.ComputeHash(Text.Encoding.UTF8.GetBytes(pathName))).ToString()
            End Using
        End Sub

        ''' <summary>
        ''' The file the document was read from.
        ''' </summary>
        Public ReadOnly Property PathName As String

        Friend Shared Function Read(filePath As String) As Document
            Dim doc As New Document(filePath)
            Dim lines = File.ReadAllLines(filePath)
            Dim typeLines As New List(Of Integer)
            Dim elementLines As New List(Of Integer)
            For i = 0 To lines.Length - 1
                Dim line = lines(i).Trim()
                If line = "" OrElse line.StartsWith("#") Then Continue For
                Select Case line.Split(";"c)(0).Trim()
                    Case "TYPE" : typeLines.Add(i)
                    Case "ELEMENT" : elementLines.Add(i)
                    Case Else : Throw BadLine(filePath, i, "a line starts with TYPE or ELEMENT")
                End Select
            Next
            ' Types first, so an element may name a type written below it.
            For Each i In typeLines.Concat(elementLines)
                Dim fields = lines(i).Split(";"c).Select(Function(f) f.Trim()).ToArray()
                Dim id As Integer
                If fields.Length < 4 OrElse Not Integer.TryParse(fields(1), NumberStyles.Integer, CultureInfo.InvariantCulture, id) Then
                    Throw BadLine(filePath, i, "a line has at least 4 fields and a whole number id")
                End If
                If doc.byId.ContainsKey(id) Then Throw BadLine(filePath, i, "ids are unique")
                Dim el As Element
                If fields(0) = "TYPE" Then
                    If Not TypeKindOf.ContainsValue(fields(2)) Then Throw BadLine(filePath, i, "a type is a WallType, RoofType or FloorType")
                    el = doc.NewType(fields(2), id, fields(3))
                Else
                    If Not TypeKindOf.ContainsKey(fields(2)) Then Throw BadLine(filePath, i, "an element is a Wall, Floor or RoofBase")
                    Dim typeId As Integer
                    Dim type As Element = Nothing
                    If Integer.TryParse(fields(3), NumberStyles.Integer, CultureInfo.InvariantCulture, typeId) Then doc.byId.TryGetValue(typeId, type)
                    If type Is Nothing OrElse type.GetType().Name <> TypeKindOf(fields(2)) Then
                        Throw BadLine(filePath, i, "a " & fields(2) & "'s type id names a " & TypeKindOf(fields(2)))
                    End If
                    el = doc.NewInstance(fields(2), id, DirectCast(type, HostObjAttributes))
                End If
                For Each field In fields.Skip(4).Where(Function(f) f <> "")
                    Dim eq = field.IndexOf("="c)
                    Dim value As Double
                    If eq < 1 OrElse Not Double.TryParse(field.Substring(eq + 1).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, value) Then
                        Throw BadLine(filePath, i, "a parameter is written <name>=<number>")
                    End If
                    el.OwnParameters.Add(New Parameter(field.Substring(0, eq).Trim(), value))
                Next
                doc.Add(el)
            Next
            Return doc
        End Function

        Private Shared Function BadLine(filePath As String, index As Integer, rule As String) As InvalidDataException
            Return New InvalidDataException(filePath & ", line " & (index + 1) & ": not a model file line (" & rule & ").")
        End Function

        Private Function NewType(kind As String, id As Integer, name As String) As HostObjAttributes
            Select Case kind
                Case "WallType" : Return New WallType(Me, New ElementId(id), name)
                Case "FloorType" : Return New FloorType(Me, New ElementId(id), name)
                Case Else : Return New RoofType(Me, New ElementId(id), name)
            End Select
        End Function

        Private Function NewInstance(kind As String, id As Integer, type As HostObjAttributes) As HostObject
            Select Case kind
                Case "Wall" : Return New Wall(Me, New ElementId(id), type)
                Case "Floor" : Return New Floor(Me, New ElementId(id), type)
                Case Else : Return New RoofBase(Me, New ElementId(id), type)
            End Select
        End Function

        Private Sub Add(el As Element)
            elementList.Add(el)
            byId(el.Id.IntegerValue) = el
            nextId = Math.Max(nextId, el.Id.IntegerValue + 1)
        End Sub

        Friend ReadOnly Property Elements As IList(Of Element)
            Get
                CheckOpen()
                Return elementList
            End Get
        End Property

        Private Sub CheckOpen()
            If closed Then Throw New InvalidOperationException("The document " & PathName & " is closed.")
        End Sub

        Friend Sub CheckModifiable()
            CheckOpen()
            If OpenTransaction Is Nothing Then Throw New InvalidOperationException("Attempt to modify the model outside of transaction.")
        End Sub

        ''' <summary>
        ''' The element with that id, or Nothing.
        ''' </summary>
        Public Function GetElement(id As ElementId) As Element
            CheckOpen()
            Dim el As Element = Nothing
            byId.TryGetValue(id.IntegerValue, el)
            Return el
        End Function

        ''' <summary>
        ''' Deletes the elements and, for a type, the elements of that type, as Revit does.
        ''' Returns the ids deleted. An id that is no element of the document throws.
        ''' </summary>
        Public Function Delete(elementIds As ICollection(Of ElementId)) As ICollection(Of ElementId)
            CheckModifiable()
            Dim deleted As New List(Of ElementId)
            For Each id In elementIds
                Dim el = GetElement(id)
                If el Is Nothing Then Throw New ArgumentException("The element " & id.ToString() & " is not in the document.", "elementIds")
                For Each gone In elementList.Where(Function(e) e Is el OrElse (TypeOf e Is HostObject AndAlso DirectCast(e, HostObject).TypeElement Is el)).ToList()
                    elementList.Remove(gone)
                    byId.Remove(gone.Id.IntegerValue)
                    deleted.Add(gone.Id)
                Next
            Next
            Return deleted
        End Function

        ''' <summary>
        ''' Closes the document: it can no longer be read or changed.
        ''' </summary>
        Public Function Close() As Boolean
            closed = True
            Return True
        End Function

        ''' <summary>
        ''' Closes the document. Nothing is ever saved, so saveModified changes nothing.
        ''' </summary>
        Public Function Close(saveModified As Boolean) As Boolean
            Return Close()
        End Function

        ''' <summary>
        ''' Records the type new elements of the group get (the one the wall, roof or floor tool starts with).
        ''' </summary>
        Public Sub SetDefaultElementTypeId(defaultTypeId As ElementTypeGroup, elementTypeId As ElementId)
            CheckModifiable()
            defaultTypes(defaultTypeId) = elementTypeId
        End Sub

        ''' <summary>
        ''' The default type of the group, or the invalid id -1 when none was set.
        ''' </summary>
        Public Function GetDefaultElementTypeId(defaultTypeId As ElementTypeGroup) As ElementId
            Dim id As ElementId = Nothing
            If defaultTypes.TryGetValue(defaultTypeId, id) Then Return id
            Return New ElementId(-1)
        End Function

        ''' <summary>
        ''' Adds a new element of the type, as the user drawing one does (Wall for a WallType,
        ''' Floor for a FloorType, RoofBase for a RoofType). It has no parameters: nothing was
        ''' drawn but the element. The host uses it for a posted placement.
        ''' </summary>
        Public Function NewElement(type As HostObjAttributes) As HostObject
            CheckModifiable()
            Dim kind = TypeKindOf.First(Function(k) k.Value = type.GetType().Name).Key
            Dim el = NewInstance(kind, nextId, type)
            Add(el)
            Return el
        End Function

        ''' <summary>
        ''' Copies an element of another (or this) document in: a type is reused when this document
        ''' has one of the same class and name, else copied; an element is copied with its
        ''' parameters and gets its type that way.
        ''' </summary>
        Friend Function CopyIn(source As Element) As Element
            Dim type = TryCast(source, HostObjAttributes)
            If type IsNot Nothing Then
                Dim same = elementList.FirstOrDefault(Function(e) e.GetType() Is type.GetType() AndAlso e.Name = type.Name)
                If same IsNot Nothing Then Return same
                Dim copy = NewType(type.GetType().Name, nextId, type.Name)
                copy.OwnParameters.AddRange(type.OwnParameters.Select(Function(p) New Parameter(p.Definition.Name, p.AsDouble())))
                Add(copy)
                Return copy
            End If
            Dim instance = DirectCast(source, HostObject)
            Dim copiedType = DirectCast(CopyIn(instance.TypeElement), HostObjAttributes)
            Dim element = NewInstance(instance.GetType().Name, nextId, copiedType)
            element.OwnParameters.AddRange(instance.OwnParameters.Select(Function(p) New Parameter(p.Definition.Name, p.AsDouble())))
            Add(element)
            Return element
        End Function

        ''' <summary>
        ''' Saves the document's state for a transaction, and returns what puts it back on rollback.
        ''' </summary>
        Friend Function SaveState() As Action
            Dim savedElements As New List(Of Element)(elementList)
            Dim savedTypes = elementList.OfType(Of HostObject)().ToDictionary(Function(h) h, Function(h) h.TypeElement)
            Dim savedDefaults As New Dictionary(Of ElementTypeGroup, ElementId)(defaultTypes)
            Return Sub()
                       elementList.Clear()
                       byId.Clear()
                       savedElements.ForEach(AddressOf Add)
                       For Each kv In savedTypes
                           kv.Key.TypeElement = kv.Value
                       Next
                       defaultTypes = savedDefaults
                   End Sub
        End Function

    End Class

End Namespace
