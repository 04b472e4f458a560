' Stand-in for the Revit program: what Revit does with an add-in, and no more. It reads the add-in
' manifest, loads the add-in assembly, calls the application's OnStartup and shows the ribbon it
' built; opens the model file as the active document; creates the command class named (as a ribbon
' button does) and calls Execute; carries out a posted element type placement; and prints the
' active document's types and elements, in the model file format (see RevitAPI's Document.vb).
' The Revit version it reports is the appSettings entry RevitVersion of Revit.exe.config (2019
' when absent).

Public Class RevitHost

    Private addinAssembly As Assembly
    Private firstDocument As UIDocument

    ''' <summary>
    ''' The Revit application: its ActiveUIDocument.Document is the model at the end.
    ''' </summary>
    Public ReadOnly Property Application As UIApplication

    ''' <summary>
    ''' What OnStartup was given: the ribbon tabs, panels and buttons it created.
    ''' </summary>
    Public ReadOnly Property Ribbon As New UIControlledApplication

    Public ReadOnly Property StartupResult As Result

    ''' <summary>
    ''' Execute's result; Nothing when no command ran, its class was not found or Execute threw.
    ''' </summary>
    Public ReadOnly Property CommandResult As Result?

    ''' <summary>
    ''' The message Execute left.
    ''' </summary>
    Public ReadOnly Property Message As String = ""

    ''' <summary>
    ''' The exception Execute threw, or Nothing.
    ''' </summary>
    Public ReadOnly Property CommandException As Exception

    ''' <summary>
    ''' The element placed for a posted placement request, or Nothing.
    ''' </summary>
    Public ReadOnly Property PlacedElement As HostObject

    Private Sub New()
        Dim version = ConfigurationManager.AppSettings("RevitVersion")
        If String.IsNullOrEmpty(version) Then version = "2019"
        _Application = New UIApplication(New Autodesk.Revit.ApplicationServices.Application(version))
    End Sub

    ''' <summary>
    ''' Runs the host on the program's arguments: manifest, model file and, optionally, the full
    ''' name of a command class. Output goes to the console. A wrong command line, or a manifest,
    ''' add-in or model file that cannot be read, throws; what the add-in does is reported and
    ''' the host goes on, as Revit does.
    ''' </summary>
    Public Shared Function Run(args As String()) As RevitHost
        If args.Length < 2 OrElse args.Length > 3 Then
            Throw New ArgumentException("Usage: Revit.exe <manifest.addin> <model file> [<full command class name>]")
        End If
        Dim host As New RevitHost
        host.StartAddin(args(0))
        host.OpenModel(args(1))
        If args.Length = 3 Then host.RunCommand(args(2))
        host.CarryOutPlacement()
        host.PrintModel()
        Return host
    End Function

    Private Sub StartAddin(manifestPath As String)
        manifestPath = Path.GetFullPath(manifestPath)
        Dim addin = XDocument.Load(manifestPath).Root.Elements("AddIn").FirstOrDefault(Function(a) CStr(a.Attribute("Type")) = "Application")
        If addin Is Nothing Then Throw New InvalidDataException(manifestPath & ": no AddIn of Type ""Application"".")
        ' Manifests are written on Windows: the assembly path may use "\".
        Dim assemblyPath = Path.Combine(Path.GetDirectoryName(manifestPath), CStr(addin.Element("Assembly")).Trim().Replace("\"c, Path.DirectorySeparatorChar))
        Dim className = CStr(addin.Element("FullClassName")).Trim()
        ' Assemblies the add-in asks for by name (e.g. a resource reader named in its .resources)
        ' are looked for beside it, as its references are.
        Dim addinFolder = Path.GetDirectoryName(assemblyPath)
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(sender, e)
                Dim candidate = Path.Combine(addinFolder, New AssemblyName(e.Name).Name & ".dll")
                Return If(File.Exists(candidate), Assembly.LoadFrom(candidate), Nothing)
            End Function
        addinAssembly = Assembly.LoadFrom(assemblyPath)
        Dim app = DirectCast(Activator.CreateInstance(addinAssembly.GetType(className, True)), IExternalApplication)
        Console.WriteLine("Add-in: " & className & " from " & assemblyPath)

        Try
            _StartupResult = app.OnStartup(Ribbon)
        Catch ex As Exception
            _StartupResult = Result.Failed
            Console.WriteLine("OnStartup threw " & ex.GetType().FullName & ": " & ex.Message)
        End Try
        Console.WriteLine("OnStartup: " & StartupResult.ToString())
        If StartupResult = Result.Failed AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
            Console.WriteLine("OnStartup failed as expected on Mono: the ribbon code needs WPF (PresentationCore), which Mono lacks. Going on.")
        End If

        For Each tabName In Ribbon.RibbonTabs
            Console.WriteLine("Tab: " & tabName)
            For Each panel In Ribbon.GetRibbonPanels(tabName)
                Console.WriteLine("  Panel: " & panel.Name)
                For Each item In panel.Items
                    If item Is Nothing Then
                        Console.WriteLine("    Separator")
                    Else
                        Console.WriteLine("    Button: " & item.Name & " """ & item.Text.Replace(vbCrLf, " ").Trim() & """ -> " & DirectCast(item, PushButtonData).ClassName)
                    End If
                Next
            Next
        Next
    End Sub

    Private Sub OpenModel(modelPath As String)
        firstDocument = Application.OpenAndActivateDocument(modelPath)
        Console.WriteLine("Revit " & Application.Application.VersionNumber & ", active document: " & modelPath)
    End Sub

    ''' <summary>
    ''' As a ribbon button does: the class is created from the add-in assembly by its full name
    ''' and Execute is called with the command data over the active document.
    ''' </summary>
    Private Sub RunCommand(className As String)
        Dim type = addinAssembly.GetType(className)
        If type Is Nothing Then
            Console.WriteLine("Command: the add-in has no class " & className & ".")
            Return
        End If
        Dim command = DirectCast(Activator.CreateInstance(type), IExternalCommand)
        Dim text As String = ""
        Console.WriteLine("Command: " & className)
        Try
            _CommandResult = command.Execute(New ExternalCommandData(Application), text, New ElementSet)
            Console.WriteLine("Execute: " & CommandResult.Value.ToString())
        Catch ex As Exception
            _CommandException = ex
            Console.WriteLine("Execute threw " & ex.GetType().FullName & ": " & ex.Message)
        End Try
        _Message = If(text, "")
        If Message <> "" Then Console.WriteLine("Message: " & Message)
    End Sub

    ''' <summary>
    ''' A posted placement is carried out as the user drawing one element of the type would: in
    ''' the type's document, in a transaction.
    ''' </summary>
    Private Sub CarryOutPlacement()
        For Each uidoc In {firstDocument, Application.ActiveUIDocument}.Distinct()
            Dim type = TryCast(uidoc.PlacementRequest, HostObjAttributes)
            If type Is Nothing Then Continue For
            Using t As New Transaction(type.Document, "Colocar " & type.Name)
                t.Start()
                _PlacedElement = type.Document.NewElement(type)
                t.Commit()
            End Using
            Console.WriteLine("Placed: " & PlacedElement.GetType().Name & " " & PlacedElement.Id.ToString() & " of type " & type.Id.ToString() & " """ & type.Name & """")
        Next
    End Sub

    Private Sub PrintModel()
        Dim doc = Application.ActiveUIDocument.Document
        Console.WriteLine("# Model: " & doc.PathName)
        For Each el In New FilteredElementCollector(doc).OfClass(GetType(ElementType)).ToElements()
            Console.WriteLine("TYPE;" & el.Id.ToString() & ";" & el.GetType().Name & ";" & el.Name & ParameterFields(el))
        Next
        For Each el In New FilteredElementCollector(doc).OfClass(GetType(HostObject)).ToElements()
            Console.WriteLine("ELEMENT;" & el.Id.ToString() & ";" & el.GetType().Name & ";" & el.GetTypeId().ToString() & ParameterFields(el))
        Next
        For Each group As ElementTypeGroup In [Enum].GetValues(GetType(ElementTypeGroup))
            Dim id = doc.GetDefaultElementTypeId(group)
            If id.IntegerValue <> -1 Then Console.WriteLine("# Default " & group.ToString() & ": " & id.ToString())
        Next
    End Sub

    Private Shared Function ParameterFields(el As Element) As String
        Dim fields = ""
        For Each p As Parameter In el.Parameters
            fields &= ";" & p.Definition.Name & "=" & p.AsDouble().ToString(CultureInfo.InvariantCulture)
        Next
        Return fields
    End Function

End Class
