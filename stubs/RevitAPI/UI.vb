' Stand-in for the Revit API (Autodesk.Revit.UI): the external command and application
' interfaces, the command data the host passes to Execute, the open documents, and the ribbon
' (tabs, panels and buttons are recorded for the host to show).

Namespace Autodesk.Revit.UI

    Public Enum Result
        Failed = -1
        Succeeded = 0
    End Enum

    Public Interface IExternalCommand
        Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result
    End Interface

    Public Interface IExternalApplication
        Function OnStartup(application As UIControlledApplication) As Result
        Function OnShutdown(application As UIControlledApplication) As Result
    End Interface

    Public Class ExternalCommandData

        Public Sub New(application As UIApplication)
            Me.Application = application
        End Sub

        Public ReadOnly Property Application As UIApplication

    End Class

    Public Class UIApplication

        Public Sub New(application As ApplicationServices.Application)
            Me.Application = application
        End Sub

        Public ReadOnly Property Application As ApplicationServices.Application

        ''' <summary>
        ''' The active document, or Nothing while none is open.
        ''' </summary>
        Public ReadOnly Property ActiveUIDocument As UIDocument

        ''' <summary>
        ''' Opens the model file and makes it the active document.
        ''' </summary>
        Public Function OpenAndActivateDocument(fileName As String) As UIDocument
            _ActiveUIDocument = New UIDocument(Application.OpenDocumentFile(fileName))
            Return _ActiveUIDocument
        End Function

    End Class

    Public Class UIDocument

        Friend Sub New(document As Document)
            Me.Document = document
            Selection = New Global.Autodesk.Revit.UI.Selection.Selection(document)
        End Sub

        Public ReadOnly Property Document As Document

        Public ReadOnly Property Selection As Global.Autodesk.Revit.UI.Selection.Selection

        ''' <summary>
        ''' Asks for an element of the type to be placed once the command has ended; the host
        ''' carries it out. A later request replaces an earlier one.
        ''' </summary>
        Public Sub PostRequestForElementTypePlacement(elementType As ElementType)
            If elementType Is Nothing Then Throw New ArgumentNullException("elementType")
            _PlacementRequest = elementType
        End Sub

        ''' <summary>
        ''' The type posted for placement, or Nothing. Read by the host.
        ''' </summary>
        Public ReadOnly Property PlacementRequest As ElementType

    End Class

    ''' <summary>
    ''' What an application gets at startup: it creates ribbon tabs and panels. The host reads
    ''' back RibbonTabs and GetRibbonPanels.
    ''' </summary>
    Public Class UIControlledApplication

        Private ReadOnly tabs As New List(Of String)
        Private ReadOnly panels As New Dictionary(Of String, List(Of RibbonPanel))

        Public Sub CreateRibbonTab(tabName As String)
            If tabs.Contains(tabName) Then Throw New ArgumentException("A tab named """ & tabName & """ already exists.", "tabName")
            tabs.Add(tabName)
            panels(tabName) = New List(Of RibbonPanel)
        End Sub

        Public Function CreateRibbonPanel(tabName As String, panelName As String) As RibbonPanel
            If Not tabs.Contains(tabName) Then Throw New ArgumentException("There is no tab named """ & tabName & """.", "tabName")
            If panels(tabName).Any(Function(p) p.Name = panelName) Then Throw New ArgumentException("The tab """ & tabName & """ already has a panel named """ & panelName & """.", "panelName")
            Dim panel As New RibbonPanel(panelName)
            panels(tabName).Add(panel)
            Return panel
        End Function

        Public ReadOnly Property RibbonTabs As IList(Of String)
            Get
                Return tabs.AsReadOnly()
            End Get
        End Property

        Public Function GetRibbonPanels(tabName As String) As List(Of RibbonPanel)
            Return New List(Of RibbonPanel)(panels(tabName))
        End Function

    End Class

    Public Class RibbonPanel

        Private ReadOnly itemList As New List(Of RibbonItemData)

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        Public Sub AddItem(itemData As RibbonItemData)
            If itemList.Any(Function(i) i IsNot Nothing AndAlso i.Name = itemData.Name) Then
                Throw New ArgumentException("The panel """ & Name & """ already has an item named """ & itemData.Name & """.", "itemData")
            End If
            itemList.Add(itemData)
        End Sub

        Public Sub AddSeparator()
            itemList.Add(Nothing)
        End Sub

        ''' <summary>
        ''' The items added, in order; Nothing stands for a separator.
        ''' </summary>
        Public ReadOnly Property Items As IList(Of RibbonItemData)
            Get
                Return itemList.AsReadOnly()
            End Get
        End Property

    End Class

    Public MustInherit Class RibbonItemData

        Protected Sub New(name As String, text As String)
            Me.Name = name
            Me.Text = text
        End Sub

        Public ReadOnly Property Name As String

        Public ReadOnly Property Text As String

        Public Property ToolTip As String

    End Class

    Public Class PushButtonData
        Inherits RibbonItemData

        ' Kept as Object so the class loads where WPF (PresentationCore) is missing, as on Mono.
        Private largeImageValue As Object

        Public Sub New(name As String, text As String, assemblyName As String, className As String)
            MyBase.New(name, text)
            Me.AssemblyName = assemblyName
            Me.ClassName = className
        End Sub

        Public ReadOnly Property AssemblyName As String

        Public ReadOnly Property ClassName As String

        Public Property LargeImage As System.Windows.Media.ImageSource
            Get
                Return DirectCast(largeImageValue, System.Windows.Media.ImageSource)
            End Get
            Set(value As System.Windows.Media.ImageSource)
                largeImageValue = value
            End Set
        End Property

    End Class

End Namespace
