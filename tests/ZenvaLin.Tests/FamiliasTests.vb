Imports System.IO
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports ZenvaLin
Imports ZenvaLin.RevitAddin
Imports ZenvaLin.RevitUtilities
Imports FamilyType = ZenvaLin.RevitUtilities.Familias.FamilyType

' The rules the insert jobs rest on (RevitUtilities.Familias, CmdHelper), called directly over a
' copy of the reference building opened as Revit opens it, and the creation of every form.
Public Class FamiliasTests

    ''' <summary>
    ''' A copy of the reference building as the active document, its command data kept by
    ''' ApplicationRevit as a command does, and the add-in folder set as OnStartup sets it.
    ''' </summary>
    Private Shared Function Abrir() As ExternalCommandData
        ' Each call works on its own copy, so a test that swaps types cannot affect another test
        ' or the shipped model.
        Dim copia = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".rvt")
        File.Copy(Path.Combine(Ui.AddinFolder, "models", "EdificioReferencia19.rvt"), copia)
        Dim uiapp As New UIApplication(New Autodesk.Revit.ApplicationServices.Application("2019"))
        uiapp.OpenAndActivateDocument(copia)
        Dim data As New ExternalCommandData(uiapp)
        ' The command data is stored before the helpers run, as it is stored inside a command.
        ApplicationRevit.Asignar(data, "", Nothing)
        Directories.PathAddinRevit = Ui.AddinFolder
        Return data
    End Function

    ' The type name of each element of the document, by id.
    Private Shared Function Tipos(doc As Document) As Dictionary(Of Integer, String)
        ' Only HostObject elements are keyed, so type elements stay out of the comparison;
        ' comparing two dictionaries checks every id and its name at once.
        Return New FilteredElementCollector(doc).OfClass(GetType(HostObject)).ToElements().ToDictionary(Function(e) e.Id.IntegerValue, Function(e) e.Name)
    End Function

    ''' <summary>
    ''' Counts the element types of that name, to show that one import adds one type and a repeated
    ''' import adds none.
    ''' </summary>
    Private Shared Function TiposDe(doc As Document, nombre As String) As Integer
        Return New FilteredElementCollector(doc).OfClass(GetType(ElementType)).ToElements().Where(Function(e) e.Name = nombre).Count()
    End Function

    <Fact>
    Public Sub FiltrarAppliesEachKindOfRule()
        ' n labels the row, UNIQUE REF is derived from it ("R" & n), and x is the value the X
        ' filters test.
        Dim fila = Function(n As String, x As String) New Dictionary(Of String, String) From {{"N", n}, {"UNIQUE REF", "R" & n}, {"X", x}}
        ' dup has a's UNIQUE REF ("Ra") and differs only in N, so it shows that only the first row
        ' of each ref is kept.
        Dim a = fila("a", "2"), dup = fila("a", "2")
        dup("N") = "dup"
        Dim filas As New List(Of Dictionary(Of String, String)) From {
            a, fila("b", "3,5"), fila("c", "5"), fila("d", "7.5"),
            New Dictionary(Of String, String) From {{"N", "sinX"}, {"UNIQUE REF", "Rs"}}, dup}
        ' Gives the N of each kept row, in input order, joined by spaces.
        Dim filtrar = Function(x As String) String.Join(" ", Familias.Filtrar(filas, New Dictionary(Of String, String) From {{"X", x}}).Select(Function(f) f("N")))

        ' A "#" rule compares numbers: b's "3,5" reads as 3.5, so both the decimal comma and the
        ' point parse; a (2) fails.
        Assert.Equal("b c d", filtrar("#>=3.5"))
        Assert.Equal("a b", filtrar("#<=3,5"))
        ' "#<>2#5" is the closed range from 2 to 5: a (2), b (3.5) and c (5) are in, and d (7.5)
        ' is out.
        Assert.Equal("a b c", filtrar("#<>2#5"))
        ' "#!!5" keeps each row whose value is not 5; sinX, which has no X, is not kept.
        Assert.Equal("a b d", filtrar("#!!5"))
        Assert.Equal("c d", filtrar("#>3.5"))
        Assert.Equal("a", filtrar("#<3.5"))
        ' Without a leading "#" the value must match exactly, so only c's "5" is kept.
        Assert.Equal("c", filtrar("5"))
        ' Every filter must hold; no filter keeps all, the first row of each UNIQUE REF only.
        Assert.Equal("c", String.Join(" ", Familias.Filtrar(filas, New Dictionary(Of String, String) From {{"X", "#>=2"}, {"N", "c"}}).Select(Function(f) f("N"))))
        ' dup is dropped as a second "Ra", and sinX is kept because there is no rule to test.
        Assert.Equal("a b c d sinX", String.Join(" ", Familias.Filtrar(filas, New Dictionary(Of String, String)).Select(Function(f) f("N"))))
        ' Rows without UNIQUE REF (packs): only the same row twice is dropped.
        Dim pack As New Dictionary(Of String, String) From {{"N", "p"}}
        ' The list holds pack twice and one copy of it; pack's second entry is dropped, but the
        ' copy, equal in content, is kept, so 2 rows remain.
        Assert.Equal(2, Familias.Filtrar({pack, pack, New Dictionary(Of String, String)(pack)}.ToList(), New Dictionary(Of String, String)).Count)
    End Sub

    <Fact>
    Public Sub GetValuesGivesTheDistinctValuesOfTheFilteredRows()
        Dim filas As New List(Of Dictionary(Of String, String)) From {
            New Dictionary(Of String, String) From {{"TIPO", "a"}, {"ACABADO", "x"}},
            New Dictionary(Of String, String) From {{"TIPO", "b"}, {"ACABADO", "y"}},
            New Dictionary(Of String, String) From {{"TIPO", "a"}, {"ACABADO", "x"}},
            New Dictionary(Of String, String) From {{"TIPO", "c"}},
            New Dictionary(Of String, String) From {{"ACABADO", "x"}}}
        ' The column name matches regardless of case ("Tipo" against TIPO); each value appears
        ' once, in the order first seen, and a row without the column adds nothing.
        Assert.Equal({"a", "b", "c"}, Familias.GetValues(filas, "Tipo"))
        ' A row lacking the filter's column is not excluded.
        Assert.Equal({"a", "c"}, Familias.GetValues(filas, "Tipo", New Dictionary(Of String, String) From {{"ACABADO", "x"}}))
    End Sub

    <Fact>
    Public Sub ImportElementFamilyCopiesTheTypeOnce()
        Dim textos As New List(Of String)
        Ui.Run(Sub()
                   Dim doc = Abrir().Application.ActiveUIDocument.Document
                   Dim antes = Tipos(doc)
                   ' Gives the name of the type brought in from the family file named by the key.
                   Assert.Equal("Priletec Tabique LHD 7", Familias.ImportElementFamily(doc, "Tabiqueria_TAB01", FamilyType.Walls))
                   Assert.Equal(1, TiposDe(doc, "Priletec Tabique LHD 7"))
                   ' The instance copied to bring the type is not left behind.
                   Assert.Equal(antes, Tipos(doc))
                   Dim elementos = New FilteredElementCollector(doc).OfClass(GetType(Element)).ToElements().Count
                   ' A second import of the same key finds the type already present and adds no
                   ' element of any kind.
                   Assert.Equal("Priletec Tabique LHD 7", Familias.ImportElementFamily(doc, "Tabiqueria_TAB01", FamilyType.Walls))
                   Assert.Equal(elementos, New FilteredElementCollector(doc).OfClass(GetType(Element)).ToElements().Count)

                   ' A missing family is reported in a message box, which is answered here, and
                   ' the call then returns an empty name.
                   Ui.Answer(Ui.MessageBox("No se puede encontrar la familia", textos))
                   Assert.Equal("", Familias.ImportElementFamily(doc, "NoExiste", FamilyType.Walls))
               End Sub)
        Assert.Single(textos)
        ' The message names the file sought: the key with the .rte extension.
        Assert.Contains("NoExiste.rte", textos(0))
    End Sub

    <Fact>
    Public Sub ChangeFamilyInModelSwapsEveryElementOfTheOldType()
        Ui.Run(Sub()
                   Dim doc = Abrir().Application.ActiveUIDocument.Document
                   Dim esperado = Tipos(doc)
                   esperado(14) = "Priletec Tabique LHD 7"
                   esperado(15) = "Priletec Tabique LHD 7"
                   ' In the reference building, elements 14 and 15 are of "Tabique genérico 10
                   ' cm", so the call reports 2 swaps, and every other element keeps its type.
                   Assert.Equal(2, Familias.ChangeFamilyInModel(doc, "Tabique genérico 10 cm", "Tabiqueria_TAB01", FamilyType.Walls))
                   Assert.Equal(esperado, Tipos(doc))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeFamilyOfElementSwapsThatElement()
        Ui.Run(Sub()
                   Dim doc = Abrir().Application.ActiveUIDocument.Document
                   Dim esperado = Tipos(doc)
                   esperado(22) = "Forjado unidireccional 25"
                   ' True reports the swap; element 22 alone takes the type brought from
                   ' Forjados_FOR-01.
                   Assert.True(Familias.ChangeFamilyOfElement(doc, doc.GetElement(New ElementId(22)), "Forjados_FOR-01", FamilyType.Floors))
                   Assert.Equal(esperado, Tipos(doc))
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertarFamiliaCreatePostsThePlacementOfTheType()
        Ui.Run(Sub()
                   Dim data = Abrir()
                   Dim uidoc = data.Application.ActiveUIDocument
                   ' A type the document lacks is not posted.
                   Assert.False(Familias.DrawFamily(data, "Cubierta inexistente", FamilyType.Roofs))
                   Assert.Null(uidoc.PlacementRequest)
                   ' CREATE with an empty key places the type named by the first argument, which
                   ' is element 6 in the reference building.
                   CmdHelper.InsertarFamilia("Cubierta plana genérica", "", "CREATE", FamilyType.Roofs, data)
                   Assert.Same(uidoc.Document.GetElement(New ElementId(6)), uidoc.PlacementRequest)
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertarFamiliaChangeSwapsEachPickedElementUntilEscape()
        Ui.Run(Sub()
                   Dim data = Abrir()
                   Dim doc = data.Application.ActiveUIDocument.Document
                   ' A selection left from before is cleared, so the picks are asked for.
                   data.Application.ActiveUIDocument.Selection.SetElementIds(New List(Of ElementId) From {New ElementId(10)})
                   Dim esperado = Tipos(doc)
                   esperado(11) = "Priletec Medianera Bloque 24"
                   esperado(13) = "Priletec Medianera Bloque 24"
                   ' 12 comes after Escape and is not read.
                   Console.SetIn(New StringReader("11" & vbLf & "13" & vbLf & vbLf & "12" & vbLf))
                   ' CHANGE with an empty name takes its type from the key Medianerias_ME01 and
                   ' gives it to 11 and 13, but not to the cleared 10.
                   CmdHelper.InsertarFamilia("", "Medianerias_ME01", "CHANGE", FamilyType.Walls, data)
                   Assert.Equal(esperado, Tipos(doc))
               End Sub)
    End Sub

    <Fact>
    Public Sub CalcularEspesorAislanteGivesTheInsulationStillNeeded()
        ' (1 / U required - R of the solution) * 0.034 W/mK.
        Assert.Equal(0.034, Familias.CalcularEspesorAislante(0.5, 1.0), 9)
        ' When the solution's R equals 1/U (2.0 for U = 0.5), the thickness is 0; past that point
        ' the result is negative and is not clamped at zero.
        Assert.Equal(0.0, Familias.CalcularEspesorAislante(0.5, 2.0), 9)
        Assert.True(Familias.CalcularEspesorAislante(0.5, 3.0) < 0)
        ' U = 0 gives 1/0 in floating point, which is positive infinity, so the call does not
        ' throw.
        Assert.Equal(Double.PositiveInfinity, Familias.CalcularEspesorAislante(0, 1.0))
    End Sub

    <Fact>
    Public Sub EveryFormCanBeCreated()
        Dim formularios As Func(Of Form)() = {
            Function() New Hys_Acerca, Function() New Hys_Adoquines, Function() New Hys_Buscador,
            Function() New Hys_CargaModelo, Function() New Hys_Cubiertas, Function() New Hys_Fachadas,
            Function() New Hys_Favoritos, Function() New Hys_Forjados, Function() New Hys_Medianerias,
            Function() New Hys_Tabiqueria, Function() New Frm_MessageError, Function() New AvisoMurosCarga}
        Ui.Run(Sub()
                   ' Each form is built and disposed on the UI thread, so any constructor that
                   ' throws fails the test.
                   For Each crear In formularios
                       Using f = crear()
                       End Using
                   Next
               End Sub)
    End Sub

End Class
