' Loads catalogue data from semicolon-separated files in the add-in folder, filters and
' de-duplicates catalogue rows, and works with wall, roof and floor types in the active Revit
' document. The FamilyType enum selects the wall, roof or floor branch in almost every method. A
' typical swap runs ImportElementFamily, then getElementType, then an assignment of the type
' inside a transaction: ChangeFamilyInModel does this for every matching instance and
' ChangeFamilyOfElement for one picked element. ImportElementFamily depends on CopyElements and on
' WarningSwallower, which lets commits go through without warning dialogs. PIMSolutions and
' PIMUses are shared state, rebuilt by each call to their reader.
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI.Selection
Imports ZenvaLin.XMLUtilities
Imports InterfaceControls
Imports System.IO
Imports System.Text
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades

Namespace RevitUtilities
    ''' <summary>
    ''' All members are Shared, so callers use the class as a set of helper functions. The only
    ''' state they share is the two PIM dictionaries.
    ''' </summary>
    Public Class Familias
        ''' <summary>
        ''' Each method taking this value branches three ways: Walls works on Wall and WallType,
        ''' Roofs on RoofBase and RoofType, and Floors on Floor and FloorType. Most parameters of
        ''' this type default to Walls.
        ''' </summary>
        Public Enum FamilyType
            Walls
            Roofs
            Floors
        End Enum

        ''' <summary>
        ''' Attached as the failures preprocessor in CopyElements, ImportElementFamily and
        ''' ChangeFamilyOfElement, so warnings raised in those transactions are deleted instead of
        ''' being shown to the user.
        ''' </summary>
        Public Class WarningSwallower
            Implements IFailuresPreprocessor
            Public Function PreprocessFailures(failuresAccessor As FailuresAccessor) As FailureProcessingResult Implements IFailuresPreprocessor.PreprocessFailures
                ' The message list is read once, before any deletion, so the loop walks the
                ' failures as they stood on entry.
                Dim fmas As Collections.Generic.IList(Of FailureMessageAccessor) = failuresAccessor.GetFailureMessages
                If fmas.Count = 0 Then
                    '/ A this stage, there are no failures
                    Return FailureProcessingResult.Continue
                Else
                    For Each Msg As FailureMessageAccessor In fmas
                        ' The first error found ends the scan. Warnings already deleted in earlier
                        ' passes stay deleted. Any message that is not an error is deleted one by
                        ' one.
                        If Msg.GetSeverity = FailureSeverity.Error Then
                            '/ Any errors, resolve the failures and continue processing the regeneration
                            failuresAccessor.DeleteAllWarnings()
                            Return FailureProcessingResult.ProceedWithCommit
                        Else
                            failuresAccessor.DeleteWarning(Msg)
                        End If
                    Next
                    ' Reached only when no message had Error severity. By then every message has
                    ' been deleted individually.
                    Return FailureProcessingResult.Continue
                End If
            End Function
        End Class

        'listado de todas las soluciones que se mostraràn en la ventana
        Public Shared PIMSolutions As Dictionary(Of String, Solution) = Nothing
        ''' <summary>
        ''' Maps a solution name, taken from column 0 of the uses file, to its list of uses. It
        ''' stays Nothing until ReadUsosForPIM runs, and each run replaces it with a new dictionary.
        ''' </summary>
        Public Shared PIMUses As Dictionary(Of String, List(Of String)) = Nothing

        ''' <summary>
        ''' The tipo value selects the column layout, and file is a name relative to
        ''' Directories.PathAddinRevit. Returns True once the whole file has been read. Returns
        ''' False if the file is missing or any line throws. In both False cases PIMSolutions has
        ''' already been replaced, so it stays empty or holds only the rows read before the failure.
        ''' </summary>
        Public Shared Function ReadSolutionsForPIM(tipo As String, file As String) As Boolean
            ' Created before the Try, so callers never see the results of an earlier file after a
            ' new call, even a failed one.
            PIMSolutions = New Dictionary(Of String, Solution)
            Try

                file = Directories.PathAddinRevit & "\" & file
                If My.Computer.FileSystem.FileExists(file) Then
                    'leemos el CSV
                    Using sModelos As StreamReader = My.Computer.FileSystem.OpenTextFileReader(file, Encoding.GetEncoding("utf-8"))

                    Dim linea As String
                    ' Counts the lines read. Only lines with a count above zero are parsed, so the
                    ' first line of the file is always skipped as a header.
                    Dim comienzo As Integer = 0
                    Do
                        linea = sModelos.ReadLine()
                        If Not IsNothing(linea) Then
                            If comienzo > 0 Then
                                ' Declared As Object, so the indexing and the later split calls
                                ' are late-bound. A row with fewer than 14 fields throws an index
                                ' error, which the outer Catch turns into a False return.
                                Dim valores As Object = linea.Split(";")
                                Dim familia As String = ""

                                Dim Solution As New Solution

                                ' Only "Tabiques" fills the Solution. For any other tipo,
                                ' "Fachadas" included, familia stays "". The first row is then
                                ' stored under the empty key and every later row is dropped as a
                                ' duplicate.
                                Select Case tipo
                                    Case "Tabiques"

                                        Solution.familia = valores(0)
                                        Solution.descripcion = valores(1)
                                        Solution.espesor = valores(2)
                                        Solution.transmitancia = valores(3)
                                        Solution.acustica = valores(4)
                                        Solution.precio = valores(5)
                                        Solution.ficha = valores(6)
                                        Solution.imagen = valores(7)
                                        Solution.grupo = valores(8)
                                        Solution.pagPropiedades = valores(9)

                                        Dim Usos As New List(Of String)
                                        ' Column 10 holds the uses joined by "+", and empty pieces
                                        ' are dropped. For example, "A++B+" gives the list A, B.
                                        For Each uso As String In valores(10).split("+")
                                            If uso <> "" Then Usos.Add(uso)
                                        Next
                                        Solution.uso = Usos
                                        Solution.ahorro_precio = valores(11)
                                        Solution.ahorro_area = valores(12)
                                        Solution.ArchivoFamilia = valores(13)

                                        Solution.tipo = tipo

                                        familia = Solution.familia
                                    Case "Fachadas"
                                End Select

                                ' When family names repeat, the first row wins and later rows with
                                ' the same name are ignored silently.
                                If Not PIMSolutions.ContainsKey(familia) Then
                                    PIMSolutions.Add(familia, Solution)
                                End If


                            End If
                            comienzo += 1
                        End If

                    Loop While Not IsNothing(linea)

                    sModelos.Close()
                    End Using
                Else
                    Return False
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try


        End Function

        ''' <summary>
        ''' Same reading loop as ReadSolutionsForPIM: the header line is skipped, the file is
        ''' resolved under the add-in folder, and True or False is returned on the same conditions.
        ''' Here only two columns are used: the solution name and its "+"-separated uses.
        ''' </summary>
        Public Shared Function ReadUsosForPIM(tipo As String, file As String) As Boolean
            PIMUses = New Dictionary(Of String, List(Of String))

            Try
                file = Directories.PathAddinRevit & "\" & file
                If My.Computer.FileSystem.FileExists(file) Then
                    'leemos el CSV
                    Using sModelos As StreamReader = My.Computer.FileSystem.OpenTextFileReader(file, Encoding.GetEncoding("utf-8"))

                    Dim linea As String
                    Dim comienzo As Integer = 0
                    Do
                        linea = sModelos.ReadLine()
                        If Not IsNothing(linea) Then
                            If comienzo > 0 Then
                                Dim valores As Object = linea.Split(";")
                                Dim Solution As String = ""
                                Dim Usos As New List(Of String)

                                ' For a tipo other than "Tabiques", every row is keyed by "" with
                                ' an empty list, so only the first one is kept.
                                Select Case tipo
                                    Case "Tabiques"
                                        Solution = valores(0)

                                        For Each uso As String In valores(1).split("+")
                                            If uso <> "" Then Usos.Add(uso)
                                        Next
                                    Case "Fachadas"
                                End Select

                                ' A repeated solution name keeps the uses from its first row.
                                If Not PIMUses.ContainsKey(Solution) Then
                                    PIMUses.Add(Solution, Usos)
                                End If


                            End If
                            comienzo += 1
                        End If

                    Loop While Not IsNothing(linea)

                    sModelos.Close()
                    End Using
                Else
                    Return False
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try

        End Function


        ''' <summary>
        ''' Returns the number of instances of the named type. The totals go back through area, in
        ''' square metres, and longitud. When no instance is found, the count is 0 and both totals
        ''' are reset to 0. When the element lookup fails and returns Nothing, the count is also 0,
        ''' but area and longitud keep the values the caller passed in.
        ''' </summary>
        Public Shared Function GetAreaAndLongitud(familie As String, ByRef area As Double, ByRef longitud As Double, Optional tipoFamilia As FamilyType = FamilyType.Walls) As Integer
            Try
                Dim doc As Document = ApplicationRevit.getCurrentDocument
                Dim elements As List(Of Object) = getAllElementsOfType(doc, familie, tipoFamilia)
                If elements IsNot Nothing Then
                    area = 0
                    longitud = 0
                    For Each item In elements
                        ' Each element's area is converted and rounded to two decimals before it
                        ' is added. The sum is therefore a sum of rounded values. Length is
                        ' rounded but stays in the document's internal length unit.
                        Dim itemArea As Double = getAreaFromElement(doc, item, tipoFamilia)
                        area += itemArea

                        Dim itemLongitud As Double = getLengthFromElement(doc, item, tipoFamilia)
                        longitud += itemLongitud
                    Next

                    Return elements.Count
                End If
            Catch ex As Exception

            End Try
            Return 0
        End Function

        ''' <summary>
        ''' Returns the element already selected if there is one. Otherwise it asks the user to pick
        ''' one. Returns Nothing when the pick is cancelled or fails, or when the element is not of
        ''' the kind tipoFamilia asks for.
        ''' </summary>
        Public Shared Function UserSelectOneElement(doc As Document, Optional tipoFamilia As FamilyType = FamilyType.Walls) As Object
            Dim w As ElementId = Nothing

            Dim result As Object = Nothing

            Try
                Dim selIds As Collections.Generic.ICollection(Of ElementId) = ApplicationRevit.commandData.Application.ActiveUIDocument.Selection.GetElementIds
                ' With nothing selected, the user is prompted. The Spanish noun placed in the
                ' prompt depends on tipoFamilia. Pressing Escape makes PickObject throw, and the
                ' empty Catch turns that into a Nothing result.
                If selIds.Count = 0 Then
                    Dim elemento As String = ""
                    Select Case tipoFamilia
                        Case FamilyType.Roofs : elemento = "las cubiertas"
                        Case FamilyType.Walls : elemento = "los muros"
                        Case FamilyType.Floors : elemento = "los suelos"
                    End Select
                    Dim refele As Reference = ApplicationRevit.commandData.Application.ActiveUIDocument.Selection.PickObject(ObjectType.Element, "seleccione " & elemento & " para asignar la solución de Priletec o [Escape] para terminar.")
                    If Not IsNothing(refele) Then w = refele.ElementId
                Else
                    ' With several elements selected, only the first id in the selection
                    ' collection's enumeration order is used.
                    For Each item As ElementId In selIds
                        w = item
                        Exit For
                    Next
                End If

                ' The id comes from the active UI document's selection, but it is resolved against
                ' the doc argument. Both must therefore be the same document.
                If Not IsNothing(w) Then
                    Dim elemento As Element = doc.GetElement(w)
                    Select Case tipoFamilia
                        Case FamilyType.Roofs
                            If TypeOf (elemento) Is RoofBase Then
                                result = elemento
                            Else
                                ' A wrong kind of element leaves the Try at once, so result stays
                                ' Nothing.
                                Exit Try
                            End If
                        Case FamilyType.Walls
                            If TypeOf (elemento) Is Wall Then
                                result = elemento
                            Else
                                Exit Try
                            End If
                        Case FamilyType.Floors
                            If TypeOf (elemento) Is Floor Then
                                result = elemento
                            Else
                                Exit Try
                            End If
                    End Select


                End If
            Catch ex As Exception

            End Try

            Return result
        End Function

        ''' <summary>
        ''' Builds a dictionary keyed by type name with cost and thickness values, read from the
        ''' type parameters named "costo" and "anchura". When a type has neither parameter, walls
        ''' and floors default to 0 for both values and roofs default to 1.
        ''' </summary>
        Public Shared Function GetFamilyTypes(doc As Document, Optional TipoFamilia As FamilyType = FamilyType.Walls) As Dictionary(Of String, datosFamilia)
            Dim familias As New Dictionary(Of String, datosFamilia)
            Dim wts As IList(Of Element) = New FilteredElementCollector(doc) _
            .OfClass(GetType(HostObjAttributes)) _
            .ToElements()
            For Each wt As Element In wts
                ' The collector returns every HostObjAttributes type, and this test keeps only the
                ' subclass that matches tipoFamilia.
                If (TipoFamilia = FamilyType.Walls And TypeOf (wt) Is WallType) _
                Or (TipoFamilia = FamilyType.Roofs And TypeOf (wt) Is RoofType) _
                Or (TipoFamilia = FamilyType.Floors And TypeOf (wt) Is FloorType) Then
                    Dim datos As New datosFamilia
                    datos.coste = 0
                    datos.espesor = 0
                    If TipoFamilia = FamilyType.Roofs Then
                        datos.coste = 1
                        datos.espesor = 1
                    End If
                    '/ Look at parameters directly attached to WallType:
                    Dim parameters As ParameterSet = wt.Parameters
                    For Each fample As Parameter In parameters
                        If fample.HasValue Then
                            ' Parameter names are matched case-insensitively. A parameter without
                            ' a value leaves the default in place.
                            If fample.Definition.Name.ToLower = "costo" Then
                                datos.coste = fample.AsDouble
                            ElseIf fample.Definition.Name.ToLower = "anchura" Then
                                ' The raw value goes through sqFootToSquareM and is then
                                ' multiplied by 100. For example, 1.0 becomes 0.09, then 9.
                                datos.espesor = sqFootToSquareM(fample.AsDouble) * 100
                            End If
                        End If
                    Next
                    ' Add throws if two matched types share a name, and nothing in this method
                    ' catches that.
                    familias.Add(wt.Name, datos)
                End If
            Next
            Return familias
        End Function


        ''' <summary>
        ''' Returns the first type of the requested kind whose name equals typeName, ignoring case.
        ''' Returns Nothing when no type matches or the lookup throws. ImportElementFamily,
        ''' ChangeFamilyInModel, ChangeFamilyOfElement, setCurrentElementType and DrawFamily all
        ''' resolve names through here.
        ''' </summary>
        Public Shared Function getElementType(doc As Document, typeName As String, Optional tipoFamilia As FamilyType = FamilyType.Walls) As Object

            Try
                Dim wts As IList(Of Element) = New FilteredElementCollector(doc) _
                .OfClass(GetType(HostObjAttributes)) _
                .ToElements()
                For Each wt As Element In wts
                    If ((TypeOf (wt) Is WallType) And tipoFamilia = FamilyType.Walls) _
                    Or ((TypeOf (wt) Is RoofType) And tipoFamilia = FamilyType.Roofs) _
                    Or ((TypeOf (wt) Is FloorType) And tipoFamilia = FamilyType.Floors) Then
                        If wt.Name.ToUpper = typeName.ToUpper Then
                            Return wt
                        End If
                    End If
                Next

            Catch ex As Exception

            End Try
            Return Nothing

        End Function

        ''' <summary>
        ''' Collects placed instances, not types, whose type name equals typeName, ignoring case.
        ''' Returns an empty list when none match and Nothing on an exception. GetAreaAndLongitud
        ''' relies on that difference.
        ''' </summary>
        Public Shared Function getAllElementsOfType(doc As Document, typeName As String, Optional tipoFamilia As FamilyType = FamilyType.Walls) As List(Of Object)
            Try
                Dim elements As New List(Of Object)
                Dim fc As New FilteredElementCollector(doc)
                Dim _items As IList(Of Element) = Nothing

                Select Case tipoFamilia
                    Case FamilyType.Roofs
                        _items = fc.OfClass(GetType(RoofBase)).ToElements()
                        For Each i As RoofBase In _items
                            If i.RoofType.Name.ToUpper = typeName.ToUpper Then
                                elements.Add(i)
                            End If
                        Next

                    Case FamilyType.Walls
                        _items = fc.OfClass(GetType(Wall)).ToElements()
                        For Each i As Wall In _items
                            If i.WallType.Name.ToUpper = typeName.ToUpper Then
                                elements.Add(i)
                            End If
                        Next

                    Case FamilyType.Floors
                        _items = fc.OfClass(GetType(Floor)).ToElements()
                        For Each i As Floor In _items
                            If i.FloorType.Name.ToUpper = typeName.ToUpper Then
                                elements.Add(i)
                            End If
                        Next

                End Select

                Return elements
            Catch ex As Exception
            End Try
            Return Nothing
        End Function


        ''' <summary>
        ''' Makes sure the type held in families\&lt;Filename&gt;.rte exists in doc, and returns its
        ''' name. Returns "" when the file is missing, the template yields no element, the copy
        ''' fails or an exception occurs.
        ''' </summary>
        Public Shared Function ImportElementFamily(doc As Document, Filename As String, Optional tipoFamilia As FamilyType = FamilyType.Walls) As String
            Dim familia As String = ""
            Dim PathtoRTE As String = Directories.PathAddinRevit & "\families\" & Filename & ".rte"

            If Not My.Computer.FileSystem.FileExists(PathtoRTE) Then
                MsgBox("No se puede encontrar la familia: " & PathtoRTE, MsgBoxStyle.Critical)
                Return familia
            End If
            Dim docFamily As Document = Nothing
            Try
                ' The template is opened as a separate document. The Finally block below closes it
                ' without saving on every path except the one that has already closed it.
                docFamily = ApplicationRevit.application.OpenDocumentFile(PathtoRTE)
                Dim _element As Element = Nothing
                If Not IsNothing(docFamily) Then
                    _element = GetItemFromRTE(docFamily, tipoFamilia)
                    If Not IsNothing(_element) Then
                        ' The name of the template's first instance is taken as the type name, and
                        ' that name is looked up among doc's types.
                        familia = _element.Name
                        '/ Ver si ya se ha copiado esta familia
                        '/ en palabras de la API busco si esta loaded

                        'search all families are loaded? (family, wall...)

                        Dim famille As Dictionary(Of String, datosFamilia) = GetFamilyTypes(doc, tipoFamilia)
                        ' When a type with this name is already in doc, nothing is copied, so
                        ' calling this method repeatedly does not create duplicates.
                        If famille.ContainsKey(familia) Then
                            Return familia
                        End If

                        '/ Not Loaded so Load it by element ID
                        Dim id As Integer = _element.Id.ToString
                        Dim value As New ElementId(id)
                        ' Copying the instance brings its type into doc along with it. If the copy
                        ' fails, the method returns "" and the Finally still closes the template.
                        Dim elemIds As Collections.Generic.ICollection(Of Autodesk.Revit.DB.ElementId) = CopyElements(docFamily, doc, value, tipoFamilia)
                        If IsNothing(elemIds) Then Return ""

                        '/ Delete the families elements
                        '/ and simulates loading a Family by name
                        Dim t As Transaction = New Transaction(doc, "DalvaLio_1")
                        t.Start()
                        Dim failOpts As FailureHandlingOptions = t.GetFailureHandlingOptions()
                        failOpts.SetFailuresPreprocessor(New WarningSwallower())
                        failOpts.SetClearAfterRollback(True)
                        t.SetFailureHandlingOptions(failOpts)
                        doc.Delete(elemIds)
                        t.Commit()

                        docFamily.Close()
                        ' Cleared after the explicit Close so that the Finally does not close the
                        ' template a second time.
                        docFamily = Nothing
                        Return familia
                    End If
                End If
            Catch ex As Exception
                Return familia
            Finally
                If Not IsNothing(docFamily) Then docFamily.Close(False)
            End Try
            Return familia
        End Function

        ''' <summary>
        ''' Returns the first instance of the requested kind in the given document, or Nothing if
        ''' there is none. The Select covers every FamilyType value, so _items is always assigned
        ''' before Count is read.
        ''' </summary>
        Private Shared Function GetItemFromRTE(doc As Document, type As FamilyType) As Element
            Dim fc As New FilteredElementCollector(doc)
            Dim _items As IList(Of Element) = Nothing
            Select Case type
                Case FamilyType.Walls
                    _items = fc.OfClass(GetType(Wall)).ToElements()
                Case FamilyType.Roofs
                    _items = fc.OfClass(GetType(RoofBase)).ToElements()
                Case FamilyType.Floors
                    _items = fc.OfClass(GetType(Floor)).ToElements()
            End Select
            If _items.Count > 0 Then
                Return _items(0)
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Unlike ImportElementFamily, this reports problems by throwing. A template with no wall,
        ''' roof or floor gives InvalidDataException, and a null document gives
        ''' FileNotFoundException. The template is closed without saving whether or not a name is
        ''' found.
        ''' </summary>
        Public Shared Function GetFamilyFromRTE(filename As String) As String
            Dim PathtoRTE As String = Directories.PathAddinRevit & "\families\" & filename & ".rte"
            Dim docFamily As Document = ApplicationRevit.application.OpenDocumentFile(PathtoRTE)
            If Not IsNothing(docFamily) Then
                Try
                    Dim _element As Element
                    Dim fc As New FilteredElementCollector(docFamily)
                    ' The multiclass filter accepts any of the three kinds, so the first element
                    ' may be a wall, roof or floor regardless of what the caller expects.
                    _element = fc.WherePasses(New ElementMulticlassFilter(New List(Of System.Type) From {GetType(Wall), GetType(RoofBase), GetType(Floor)})).FirstElement
                    If Not IsNothing(_element) Then
                        Return _element.Name
                    Else
                        Throw New InvalidDataException("El fichero RTE no contiene ninguna familia")
                    End If
                Finally
                    docFamily.Close(False)
                End Try
            Else
                Throw New FileNotFoundException("No se ha podido cargar el archivo RTE")
            End If
        End Function

        ''' <summary>
        ''' Returns the FICHERORTE value of the first row whose FAMILIA equals currentFamily. A row
        ''' missing either key throws inside the loop, which ends the search with "".
        ''' </summary>
        Public Shared Function GetFilenameFromFamilyName(currentFamily As String, list As List(Of Dictionary(Of String, String))) As String
            Try
                For Each fila As Dictionary(Of String, String) In list
                    '/ Look for the Current Family -> FileName
                    If fila.Item("FAMILIA") = currentFamily Then Return fila.Item("FICHERORTE")
                Next
            Catch ex As Exception

            End Try
            Return ""
        End Function

        ''' <summary>
        ''' Keeps the rows that satisfy every entry in parametros. Each entry is a column name and a
        ''' condition. A condition starting with "#&gt;=", "#&lt;=", "#&gt;" or "#&lt;" compares
        ''' numbers. "#&lt;&gt;a#b" checks the inclusive range a to b. "#!!x" means not equal to x.
        ''' Anything else must match the cell exactly. With an empty parametros, every row passes
        ''' the test.
        ''' </summary>
        Public Shared Function Filtrar(lista As List(Of Dictionary(Of String, String)), parametros As Dictionary(Of String, String)) As List(Of Dictionary(Of String, String))
            Dim trobades As New List(Of Dictionary(Of String, String))
            Dim restants As New List(Of Dictionary(Of String, String))
            Dim uniques As New List(Of String)

            For Each fila As Dictionary(Of String, String) In lista
                Dim it_passted As Boolean = True
                For Each _key As String In parametros.Keys
                    ' Once a condition fails, the remaining conditions for that row are skipped.
                    If it_passted = False Then Exit For
                    If fila.ContainsKey(_key) Then
                        Dim strValor As String = parametros.Item(_key)
                        Try
                            ' The two-character prefixes must be tested after the three-character
                            ' ones that start with them. Otherwise "#>=5" would be read as "#>"
                            ' followed by "=5", which does not parse.
                            If strValor.StartsWith("#>=") Then
                                Dim _datovalor As String = fila.Item(_key)
                                Dim _numval As String = strValor.Substring(3)
                                ' Both strings are converted with the format returned by
                                ' Filtrados.GetDecimalFormat for that string. Text that fails to
                                ' convert throws, and the Catch below turns that into a failed
                                ' row.
                                Dim valorX As Single = Convert.ToSingle(_datovalor, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_datovalor))
                                Dim value As Single = Convert.ToSingle(_numval, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_numval))
                                it_passted = (valorX >= value)
                            ElseIf strValor.StartsWith("#<=") Then
                                Dim _datovalor As String = fila.Item(_key)
                                Dim _numval As String = strValor.Substring(3)
                                Dim valorX As Single = Convert.ToSingle(_datovalor, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_datovalor))
                                Dim value As Single = Convert.ToSingle(_numval, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_numval))
                                it_passted = valorX <= value
                            ElseIf strValor.StartsWith("#<>") Then
                                Dim _datovalor As String = fila.Item(_key)
                                ' The text after "#<>" is split on "#". For example, "#<>10#20"
                                ' gives 10 and 20, and the row passes when its value is between 10
                                ' and 20, both included. If the second bound is missing, the index
                                ' throws and the row fails.
                                Dim _numval1 As String = strValor.Substring(3).Split("#")(0)
                                Dim _numval2 As String = strValor.Substring(3).Split("#")(1)
                                Dim valorX As Single = Convert.ToSingle(_datovalor, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_datovalor))
                                Dim value1 As Single = Convert.ToSingle(_numval1, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_numval1))
                                Dim value2 As Single = Convert.ToSingle(_numval2, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_numval2))
                                it_passted = valorX >= value1 And valorX <= value2
                            ElseIf strValor.StartsWith("#!!") Then
                                Dim _datovalor As String = fila.Item(_key)
                                Dim _devalor As String = strValor.Substring(3)
                                it_passted = (_datovalor <> _devalor)
                            ElseIf strValor.StartsWith("#>") Then
                                Dim _datovalor As String = fila.Item(_key)
                                Dim _numval As String = strValor.Substring(2)
                                Dim valorX As Single = Convert.ToSingle(_datovalor, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_datovalor))
                                Dim value As Single = Convert.ToSingle(_numval, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_numval))
                                it_passted = (valorX > value)
                            ElseIf strValor.StartsWith("#<") Then
                                Dim _datovalor As String = fila.Item(_key)
                                Dim _numval As String = strValor.Substring(2)
                                Dim valorX As Single = Convert.ToSingle(_datovalor, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_datovalor))
                                Dim value As Single = Convert.ToSingle(_numval, BIMControlesPriletec.BIMUtilidades.Filtrados.GetDecimalFormat(_numval))
                                it_passted = (valorX < value)
                            Else
                                it_passted = (fila.Item(_key) = strValor)
                            End If
                        Catch ex As Exception
                            it_passted = False
                        End Try


                    Else
                        ' A row that lacks a column named in parametros fails the filter.
                        it_passted = False
                    End If
                Next
                ' Rows that carry UNIQUE REF are de-duplicated on that value: the first passing
                ' row with a given reference is kept. A failing row does not reserve its
                ' reference.
                If fila.ContainsKey("UNIQUE REF") Then
                    'si no es un pack y las lista es de unique ref
                    Dim unique = fila.Item("UNIQUE REF")
                    If it_passted And Not uniques.Contains(unique) Then
                        uniques.Add(unique)
                        trobades.Add(fila)
                    End If
                Else
                    'la lista es de packs y sera mas complicado
                    If it_passted And Not restants.Contains(fila) Then
                        restants.Add(fila)
                        trobades.Add(fila)
                    End If
                End If
            Next
            Return trobades
        End Function

        ''' <summary>
        ''' Keeps the first row for each UNIQUE REF value and preserves the input order. A row
        ''' without that key throws KeyNotFoundException to the caller.
        ''' </summary>
        Public Shared Function RemoveDuplicates(list As List(Of Dictionary(Of String, String))) As List(Of Dictionary(Of String, String))
            Dim Uniques As New List(Of String)
            Dim restants As New List(Of Dictionary(Of String, String))

            For Each fila As Dictionary(Of String, String) In list
                Dim unique = fila.Item("UNIQUE REF")
                If Not Uniques.Contains(unique) Then
                    restants.Add(fila)
                    Uniques.Add(unique)
                End If
            Next

            Return restants
        End Function

        ''' <summary>
        ''' Returns the distinct values of one column, in the order they first appear. The column
        ''' name is upper-cased before lookup, but the filter keys are used as given.
        ''' </summary>
        Public Shared Function GetValues(list As List(Of Dictionary(Of String, String)), _
                                         columnName As String, _
                                         Optional filters As Dictionary(Of String, String) = Nothing) As List(Of String)
            Dim values As New List(Of String)
            For Each fila As Dictionary(Of String, String) In list
                If fila.ContainsKey(columnName.ToUpper) Then
                    Dim itemizar As Boolean = True

                    If Not filters Is Nothing Then
                        '/ Test Filters:
                        '/ see is No excluired
                        For Each col As String In filters.Keys
                            ' A filter column that the row lacks is ignored instead of excluding
                            ' the row. For example, filters {"A":"1"} keeps a row without A but
                            ' drops a row where A is "2".
                            If fila.ContainsKey(col) Then
                                If fila.Item(col) <> filters.Item(col) Then
                                    itemizar = False
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                    If itemizar And Not values.Contains(fila.Item(columnName.ToUpper)) Then
                        values.Add(fila.Item(columnName.ToUpper))
                    End If
                End If
            Next

            Return values
        End Function


        ''' <summary>
        ''' Copies the single element eid from OrigenDoc into TargetDoc at the same position, inside
        ''' a transaction that swallows warnings. Returns the ids created in TargetDoc, or Nothing
        ''' if the copy or the transaction throws.
        ''' </summary>
        Public Shared Function CopyElements( _
                                            OrigenDoc As Document, ByVal TargetDoc As Document, Optional eid As ElementId = Nothing, _
                                            Optional tipoFamilia As FamilyType = FamilyType.Walls) _
            As ICollection(Of ElementId)

            Dim IDS As ICollection(Of ElementId) = Nothing
            Try
                Dim elements As ICollection(Of ElementId) = New List(Of ElementId)
                elements.Add(eid)
                Dim cpyops As New CopyPasteOptions

                Using t As Transaction = New Transaction(TargetDoc, "DalvaLio_1")
                t.Start()
                Dim failOpts As FailureHandlingOptions = t.GetFailureHandlingOptions()
                failOpts.SetFailuresPreprocessor(New WarningSwallower())
                ' Failure messages are cleared if the transaction rolls back.
                failOpts.SetClearAfterRollback(True)
                t.SetFailureHandlingOptions(failOpts)

                IDS = _
                    ElementTransformUtils.CopyElements(OrigenDoc, _
                                                       elements, _
                                                       TargetDoc, _
                                                       Transform.Identity, _
                                                       cpyops)
                t.Commit()
                End Using
            Catch ex As Exception

            End Try
            Return IDS
        End Function

        ''' <summary>
        ''' Imports the type from filename, then switches every instance named oldFamily (ignoring
        ''' case) to that type in one transaction. Returns how many instances changed. Returns 0
        ''' when the new type cannot be resolved and -1 on any exception.
        ''' </summary>
        Public Shared Function ChangeFamilyInModel(doc As Document, _
                                              oldFamily As String, _
                                              filename As String, _
                                              Optional tipoFamilia As FamilyType = FamilyType.Walls) As Integer

            Dim contador As Integer = 0

            Try
                Dim newfamily As String = ImportElementFamily(doc, filename, tipoFamilia)
                ' Re-resolving the returned name gives the type element as it exists in doc. When
                ' the import returns "", nothing matches and no transaction is started.
                Dim tobuildnewWall As Object = getElementType(doc, newfamily, tipoFamilia)
                If Not IsNothing(tobuildnewWall) Then

                    '/ Cambio TODOS los elementos de la familia antigua:
                    Using t As Transaction = New Transaction(doc, "DalvaLio_1")
                        t.Start()
                        Dim _items As IList(Of Element) = Nothing
                        Dim fc As New FilteredElementCollector(doc)

                        Select Case tipoFamilia
                            Case FamilyType.Roofs
                                _items = fc.OfClass(GetType(RoofBase)).ToElements()
                                For Each i As Element In _items
                                    ' Instances are matched by their own Name, in the same way
                                    ' ImportElementFamily reads a type name from an instance.
                                    If i.Name.ToUpper = oldFamily.ToUpper Then
                                        DirectCast(i, RoofBase).RoofType = tobuildnewWall
                                        contador += 1
                                    End If
                                Next
                            Case FamilyType.Walls
                                _items = fc.OfClass(GetType(Wall)).ToElements()
                                For Each i As Element In _items
                                    If i.Name.ToUpper = oldFamily.ToUpper Then
                                        DirectCast(i, Wall).WallType = tobuildnewWall
                                        contador += 1
                                    End If
                                Next
                            Case FamilyType.Floors
                                _items = fc.OfClass(GetType(Floor)).ToElements()
                                For Each i As Element In _items
                                    If i.Name.ToUpper = oldFamily.ToUpper Then
                                        DirectCast(i, Floor).FloorType = tobuildnewWall
                                        contador += 1
                                    End If
                                Next
                        End Select

                        t.Commit()
                    End Using

                End If
            Catch ex As Exception
                Return -1
            End Try
            Return contador
        End Function

        ''' <summary>
        ''' Like ChangeFamilyInModel, but for the single element _item, which is accessed late-bound
        ''' through its Name and type property. Returns True whenever the transaction commits, even
        ''' when the element already had the new type and nothing was assigned. Returns False if the
        ''' type cannot be resolved or anything throws.
        ''' </summary>
        Public Shared Function ChangeFamilyOfElement(doc As Document, _
                                                   _item As Object, _
                                                   filename As String, _
                                                   Optional tipoFamilia As FamilyType = FamilyType.Walls) As Boolean
            Dim result As Boolean = False
            Try
                Dim newfamily As String = ImportElementFamily(doc, filename, tipoFamilia)
                Dim tobuildnewWall As Object = getElementType(doc, newfamily, tipoFamilia)
                If Not IsNothing(tobuildnewWall) Then
                    '/ Cambio la familia del elemento:
                    Using t As Transaction = New Transaction(doc, "DalvaLio_1")
                        t.Start()
                        Dim failOpts As FailureHandlingOptions = t.GetFailureHandlingOptions()
                        failOpts.SetFailuresPreprocessor(New WarningSwallower())
                        t.SetFailureHandlingOptions(failOpts)
                        ' Assigning the type again is skipped when the element's name already
                        ' equals the new type name, ignoring case.
                        If _item.Name.ToUpper <> newfamily.ToUpper Then
                            Select Case tipoFamilia
                                Case FamilyType.Roofs
                                    _item.RoofType = tobuildnewWall
                                Case FamilyType.Walls
                                    _item.WallType = tobuildnewWall
                                Case FamilyType.Floors
                                    _item.FloorType = tobuildnewWall
                            End Select
                        End If
                        result = True
                        t.Commit()
                    End Using
                End If
            Catch ex As Exception

            End Try
            Return result
        End Function

        ''' <summary>
        ''' Reads the computed host area, converts square feet to square metres and rounds to two
        ''' decimals. For example, 100 becomes 9.29. Returns 0 when the parameter is absent, because
        ''' the call on Nothing throws and is caught. The doc and tipoFamilia parameters do not
        ''' affect the result.
        ''' </summary>
        Public Shared Function getAreaFromElement(doc As Document, wall As Element, Optional tipoFamilia As FamilyType = FamilyType.Walls) As Double
            Try
                Return sqFootToSquareM(wall.get_Parameter(BuiltInParameter.HOST_AREA_COMPUTED).AsDouble)
            Catch ex As Exception

            End Try
            Return 0
        End Function

        ''' <summary>
        ''' Returns the curve length rounded to two decimals, without unit conversion. An element
        ''' without that parameter gives 0.
        ''' </summary>
        Public Shared Function getLengthFromElement(doc As Document, wall As Element, Optional tipoFamilia As FamilyType = FamilyType.Walls) As Double
            Try
                Return Math.Round(wall.get_Parameter(BuiltInParameter.CURVE_ELEM_LENGTH).AsDouble, 2)
            Catch ex As Exception

            End Try
            Return 0
        End Function

        ''' <summary>
        ''' Makes the named type the default type for new walls, roofs or floors. After commit, it
        ''' passes a two-letter key chosen by kind to Press.Keys. Returns True only when the type
        ''' was found and the transaction finished.
        ''' </summary>
        Public Shared Function setCurrentElementType(doc As Document, typeName As String, Optional tipoFamilia As FamilyType = FamilyType.Walls) As Boolean
            Try
                Dim backup_key As String = ""
                Dim objtype As Object = getElementType(doc, typeName, tipoFamilia)
                If Not IsNothing(objtype) Then

                    Using t As Transaction = New Transaction(doc, "DalvaLio_1")
                        t.Start()
                        Select Case tipoFamilia
                            Case FamilyType.Roofs
                                doc.SetDefaultElementTypeId(ElementTypeGroup.RoofType, objtype.Id)
                                backup_key = "RF"
                            Case FamilyType.Walls
                                doc.SetDefaultElementTypeId(ElementTypeGroup.WallType, objtype.Id)
                                backup_key = "WA"
                            Case FamilyType.Floors
                                doc.SetDefaultElementTypeId(ElementTypeGroup.FloorType, objtype.Id)
                                backup_key = "SB"
                        End Select
                        t.Commit()
                    End Using
                    Press.Keys(backup_key)
                    Return True
                End If
            Catch ex As Exception

            End Try
        End Function

        ''' <summary>
        ''' Looks the type up by name in the current document and posts a placement request for it
        ''' to the active UI document. The placement itself happens outside this call. Returns False
        ''' only if something throws here.
        ''' </summary>
        Public Shared Function DrawFamily(commandData As Autodesk.Revit.UI.ExternalCommandData, typeName As String, tipoFamilia As FamilyType) As Boolean
            Try
                Dim objtype As Object = getElementType(ApplicationRevit.getCurrentDocument, typeName, tipoFamilia)
                Select Case tipoFamilia
                    Case FamilyType.Roofs
                        commandData.Application.ActiveUIDocument.PostRequestForElementTypePlacement(DirectCast(objtype, RoofType))
                    Case FamilyType.Walls
                        commandData.Application.ActiveUIDocument.PostRequestForElementTypePlacement(DirectCast(objtype, WallType))
                    Case FamilyType.Floors
                        commandData.Application.ActiveUIDocument.PostRequestForElementTypePlacement(DirectCast(objtype, FloorType))
                End Select
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Returns the names of spatial elements whose boundary, measured at finish faces, includes
        ''' the given wall. Each name has its " &lt;number&gt;" suffix removed, so "Cocina 12" with
        ''' number "12" becomes "Cocina". The search stops as soon as two distinct names are found,
        ''' so the list holds at most two entries.
        ''' </summary>
        Public Shared Function GetRoomsFromWall(doc As Document, Mywall As Element) As List(Of String)
            Dim RoomsItem As New List(Of String)
            Try

                Dim option0 As SpatialElementBoundaryOptions = New SpatialElementBoundaryOptions()
                option0.SpatialElementBoundaryLocation = SpatialElementBoundaryLocation.Finish

                Dim rms As IList(Of Element) = New FilteredElementCollector(doc) _
                    .OfClass(GetType(SpatialElement)) _
                    .ToElements()

                For Each r As SpatialElement In rms
                    Dim segments As IList(Of IList(Of BoundarySegment)) = r.GetBoundarySegments(option0)
                    For Each lista As IList(Of BoundarySegment) In segments
                        For Each segment As BoundarySegment In lista
                            ' Boundary segments that are not walls, including ones with no
                            ' element, fail the TypeOf test and are skipped.
                            Dim muro As Element = doc.GetElement(segment.ElementId)

                            If TypeOf (muro) Is Wall Then
                                ' Walls are compared by UniqueId, so Mywall must come from the
                                ' same document that is being searched.
                                If muro.UniqueId = Mywall.UniqueId Then
                                    If Not RoomsItem.Contains(r.Name) Then
                                        Dim nombre_real As String = r.Name
                                        Dim numero As String = r.Number
                                        nombre_real = nombre_real.Replace(" " + numero, "")
                                        If Not RoomsItem.Contains(nombre_real) Then
                                            RoomsItem.Add(nombre_real)
                                            If RoomsItem.Count > 1 Then
                                                Return RoomsItem ' tengo al menos dos espacios
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    Next
                Next

            Catch ex As Exception

            End Try
            Return RoomsItem
        End Function
        ''' <summary>
        ''' Multiplies by the square-foot-to-square-metre factor and rounds to two decimals. For
        ''' example, 10 becomes 0.93.
        ''' </summary>
        Private Shared Function sqFootToSquareM(sqFoot As Double) As Double
            Return Math.Round(sqFoot * 0.092903, 2)
        End Function

        ''' <summary>
        ''' Computes (1 − datoU × exigenciaHE) / exigenciaHE × 0.034. For example, exigenciaHE = 0.5
        ''' and datoU = 1.0 give (1 − 0.5) / 0.5 × 0.034 = 0.034. With exigenciaHE = 0, Double
        ''' division returns infinity or NaN instead of throwing, so the Catch does not turn that
        ''' case into 0.
        ''' </summary>
        Public Shared Function CalcularEspesorAislante(exigenciaHE As Double, datoU As Double) As Double
            Try
                Return (1.0 - datoU * exigenciaHE) / exigenciaHE * 0.034
            Catch ex As Exception

            End Try
            Return 0
        End Function


    End Class
End Namespace
