' Shows a scrollable list of family items, one control per record, and lets the user filter and
' select them. SetListaItems sorts the records and builds a PIMItemFamilia for each one in
' Listado, and UpdateLista later refreshes their properties in place. Filtering runs in two steps:
' FiltroItems fills listaFiltrada from a filter dictionary, then ApplyFiltro shows only those
' items. AplicarFiltro does both steps at once from a list of records matched by an id key. After
' filtering, the first visible item is selected and Actualizar shows the empty-list message when
' nothing is left, then raises ItemsFiltrados.
Imports System.Threading.Tasks
Imports BIMUtilidades

Public Class PIMListaFamilias

#Region "Declaraciones"
    ''' <summary>
    ''' Holds every item built by SetListaItems, in sorted order; it stays Nothing until that runs.
    ''' </summary>
    Private listaCompleta As List(Of BIMControlesPriletec.PIMItemFamilia) = Nothing
    ''' <summary>
    ''' Holds the current filter result; Inicialize creates it, and the filter methods clear and
    ''' refill this same list instead of replacing it.
    ''' </summary>
    Private listaFiltrada As List(Of BIMControlesPriletec.PIMItemFamilia) = Nothing
    Public Event ItemSeleccionado(item As PIMItemFamilia)
    Public Event InsertItemToProject(item As PIMItemFamilia)
    Public Event ItemsFiltrados(items As List(Of PIMItemFamilia))
    ''' <summary>
    ''' Chooses which empty-list message Inicialize writes, so it must be set before Load or before
    ''' Inicialize is called again.
    ''' </summary>
    Public esListaFavoritos As Boolean = False
#End Region

    Private _tipo As TypeObject = TypeObject.Cubiertas
    Private _sortField As String = Nothing
    Private _current As String = Nothing
    Private _currentItem As PIMItemFamilia = Nothing


#Region "Propiedades"
    ''' <summary>
    ''' These setters only store the value; Invalidate is called only at design time, so setting one
    ''' at runtime does not redraw anything.
    ''' </summary>
    Public Property currentItem() As PIMItemFamilia
        Get
            Return Me._currentItem
        End Get
        Set(ByVal value As PIMItemFamilia)
            Me._currentItem = value
            If (Me.DesignMode()) Then
                Me.Invalidate()
            End If
        End Set
    End Property
    Public Property current() As String
        Get
            Return Me._current
        End Get
        Set(ByVal value As String)
            Me._current = value
            If (Me.DesignMode()) Then
                Me.Invalidate()
            End If
        End Set
    End Property
    Public Property TipoObjeto() As TypeObject
        Get
            Return Me._tipo
        End Get
        Set(ByVal value As TypeObject)
            Me._tipo = value
            If (Me.DesignMode()) Then
                Me.Invalidate()
            End If
        End Set
    End Property
    Public Property sortField() As String
        Get
            Return Me._sortField
        End Get
        Set(ByVal value As String)
            Me._sortField = value
            If (Me.DesignMode()) Then
                Me.Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns the live filtered list itself, so its contents change on the next filter call.
    ''' </summary>
    Public ReadOnly Property ItemsSelected As List(Of BIMControlesPriletec.PIMItemFamilia)
        Get
            Return listaFiltrada
        End Get
    End Property
    Public ReadOnly Property Items As List(Of BIMControlesPriletec.PIMItemFamilia)
        Get
            Return listaCompleta
        End Get
    End Property
#End Region

#Region "Funciones Control"
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub PIMListaFamilias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Inicialize()
    End Sub

    ''' <summary>
    ''' Called from Load, it clears the panel and resets listaFiltrada. It pads Listado on the right
    ''' by the system scrollbar width and builds the empty message from the enum name of the current
    ''' TipoObjeto. Any exception is swallowed.
    ''' </summary>
    Public Sub Inicialize()
        Try
            Listado.Controls.Clear()
            listaFiltrada = New List(Of PIMItemFamilia)()
            Dim scrollWidth As Integer = SystemInformation.VerticalScrollBarWidth
            Me.Listado.Padding = New Padding(0, 0, scrollWidth, 0)
            Me.Listado.HorizontalScroll.Visible = False
            If esListaFavoritos Then
                SinListado.Text = "No hay " + System.Enum.GetName(GetType(BIMUtilidades.TypeObject), Me._tipo) + " en la lista de favoritos."
            Else
                SinListado.Text = "No hay " + System.Enum.GetName(GetType(BIMUtilidades.TypeObject), Me._tipo) + " que cumplan los requisitos."
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles an item's Click. Only the clicked item stays active and shows its add-to-project
    ''' icon, and it is scrolled into view. Its FAMILIA property becomes current before
    ''' ItemSeleccionado is raised. The activo argument is not read.
    ''' </summary>
    Private Sub clickItem(sender As PIMItemFamilia, activo As Boolean)
        For Each item As PIMItemFamilia In Listado.Controls
            If item IsNot sender Then
                item.Activo = False
                item.IconAddToProject.Visible = False
            Else
                item.Activo = True
                item.IconAddToProject.Visible = True
                Listado.ScrollControlIntoView(sender)
            End If
        Next
        currentItem = sender
        current = sender.getProperty("FAMILIA")

        RaiseEvent ItemSeleccionado(sender)
    End Sub

    Private Sub clickAddToProject(sender As PIMItemFamilia)
        RaiseEvent InsertItemToProject(sender)
    End Sub

    ''' <summary>
    ''' Rebuilds listaFiltrada from all items in Listado without changing their visibility;
    ''' ApplyFiltro must follow to show the result. With no filters, every item passes.
    ''' </summary>
    Public Function FiltroItems(filtros As Dictionary(Of String, Object)) As List(Of PIMItemFamilia)
        listaFiltrada.Clear()
        For Each item As PIMItemFamilia In Listado.Controls
            Dim props As Dictionary(Of String, String) = item.properties
            Dim visible As Boolean = True
            If (filtros Is Nothing OrElse filtros.Count = 0) Then
                visible = True
            Else
                For Each key As String In filtros.Keys
                    Dim valueFiltro As String = filtros(key)
                    Dim valueItem As String = Nothing
                    ' Filter keys are upper-cased to match property keys. A key the item lacks is
                    ' skipped, so it filters nothing, except $FAVORITO, which keeps only items
                    ' where isFavorito is true.
                    key = key.ToUpper()
                    If props.ContainsKey(key) Or key = "$FAVORITO" Then
                        If key = "$FAVORITO" Then
                            If (Not item.isFavorito()) Then
                                visible = False
                            End If
                        Else
                            valueItem = props(key)
                            ' An item is kept only if every applicable filter passes; a single
                            ' failing key hides it.
                            If (Not chequeoFiltro(valueItem, valueFiltro)) Then
                                visible = False
                            End If
                        End If
                    End If
                Next
            End If
            If visible Then
                listaFiltrada.Add(item)
            End If
        Next
        Return listaFiltrada
    End Function

    ''' <summary>
    ''' Keeps an item only when its id property appears among the given records, and only the first
    ''' item for each distinct value. For example, with ids {A, B} and items A, A, C, only the first
    ''' A stays visible. The first kept item is then selected.
    ''' </summary>
    Public Sub AplicarFiltro(list As List(Of Dictionary(Of String, String)), id As String)
        listaFiltrada.Clear()
        Dim listaIds As New List(Of String)()
        Dim listaIdsFiltro As New List(Of String)()
        For Each props As Dictionary(Of String, String) In list
            listaIdsFiltro.Add(props(id))
        Next
        Me.Listado.SuspendLayout()
        Dim itemSelected As PIMItemFamilia = Nothing
        For Each item As PIMItemFamilia In Listado.Controls
            Dim value As String = item.properties(id)
            If (listaIdsFiltro.Contains(value) And Not listaIds.Contains(value)) Then
                item.Visible = True
                listaFiltrada.Add(item)
                listaIds.Add(value)
                If itemSelected Is Nothing Then
                    itemSelected = item
                End If
            Else
                item.Visible = False
            End If
        Next
        ' Selection happens while layout is suspended, and Actualizar runs after layout resumes,
        ' so the empty message and ItemsFiltrados reflect the final list.
        If itemSelected IsNot Nothing Then clickItem(itemSelected, True)
        Me.Listado.ResumeLayout()
        Me.Actualizar()
    End Sub

    ''' <summary>
    ''' A filter value can take three forms. "LISTA#a,b" passes on an equality match with any listed
    ''' value. "op#v" compares with one of =, &gt;, &gt;=, &lt; or &lt;=. A plain value means
    ''' equality. Numeric strings on both sides are converted to Double first, so "10" and "10.0"
    ''' match. An unknown operator or any exception yields False.
    ''' </summary>
    Private Function chequeoFiltro(valorItem As Object, valorFiltro As Object) As Boolean
        Dim visible As Boolean = False
        Try
            Dim comparacion As String = "="
            Dim listValorFiltro As New List(Of String)()
            If (valorFiltro.indexOf("LISTA#") > -1) Then
                valorFiltro = valorFiltro.Split("#")(1)
                Dim listValorFiltroSTring = valorFiltro.split(",")
                For i As Integer = 0 To UBound(listValorFiltroSTring)
                    listValorFiltro.Add(listValorFiltroSTring(i))
                Next
            ElseIf (valorFiltro.IndexOf("#") > -1) Then
                Dim valores = valorFiltro.Split("#")
                comparacion = valores(0)
                valorFiltro = valores(1)
                listValorFiltro.Add(valorFiltro)
            Else
                listValorFiltro.Add(valorFiltro)
            End If
            If (IsNumeric(valorItem)) Then
                valorItem = CDbl(valorItem)
            End If
            For Each val As String In listValorFiltro
                If (IsNumeric(val)) Then
                    val = CDbl(val)
                End If
                Select Case comparacion
                    Case "="
                        If valorItem = val Then
                            visible = True
                        End If
                    Case ">"
                        If valorItem > val Then
                            visible = True
                        End If
                    Case ">="
                        If valorItem >= val Then
                            visible = True
                        End If
                    Case "<"
                        If valorItem < val Then
                            visible = True
                        End If
                    Case "<="
                        If valorItem <= val Then
                            visible = True
                        End If
                End Select
            Next
        Catch ex As Exception

        End Try
        Return visible
    End Function

    ''' <summary>
    ''' Makes each control visible only if it is in listaFiltrada, selects the first visible one,
    ''' then updates the empty message. It always returns True.
    ''' </summary>
    Public Function ApplyFiltro()
        Dim item As PIMItemFamilia = Nothing
        For Each control As PIMItemFamilia In Listado.Controls
            control.Visible = IIf(listaFiltrada.Contains(control), True, False)
            If control.Visible And item Is Nothing Then item = control
        Next
        If item IsNot Nothing Then clickItem(item, True)
        Me.Actualizar()
        Return True
    End Function

    ''' <summary>
    ''' When the filter result is empty, the message is brought in front of the list and currentItem
    ''' is cleared. ItemsFiltrados is raised in both cases, with any exceptions swallowed.
    ''' </summary>
    Private Sub Actualizar()
        Try
            If listaFiltrada.Count = 0 Then
                SinListado.Visible = True
                SinListado.BringToFront()
                currentItem = Nothing
            Else
                SinListado.Visible = False
            End If
            RaiseEvent ItemsFiltrados(listaFiltrada)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Nothing is awaited here, so the whole method runs on the calling thread before its Task
    ''' completes. Any exception leaves listaCompleta partly built and adds no items to Listado.
    ''' </summary>
    Public Async Function SetListaItems(lista As List(Of Dictionary(Of String, String))) As Task
        Me.SuspendLayout()
        Try
            listaCompleta = New List(Of PIMItemFamilia)()
            ' Display parameters come from ItemFamily.json for the current TipoObjeto; the same
            ' "Item" section is shared by every item built below.
            Dim parameters As Dictionary(Of String, Object) = New Datas().readJsonFile(Me.TipoObjeto, "ItemFamily.json")
            If (parameters IsNot Nothing) Then
                parameters = parameters("Item")
            End If
            Dim sorted As New SortedDictionary(Of String, Dictionary(Of String, String))
            For Each props As Dictionary(Of String, String) In lista
                ' Records are keyed by their sort-field value, and a Nothing value falls back to
                ' NAME. A duplicate key gets "0" appended until it is unique, so two records named
                ' "Muro" become "Muro" and "Muro0" and both are kept.
                Dim name As String = props(Me._sortField.ToUpper())
                If (name Is Nothing) Then name = props("NAME")
                While sorted.ContainsKey(name)
                    name &= "0"
                End While
                sorted.Add(name, props)
            Next
            Dim margen As New Padding(0)
            Dim padding As New Padding(5, 0, 0, 0)

            For Each id As String In sorted.Keys
                Dim props As Dictionary(Of String, String) = sorted(id)
                Dim item As New PIMItemFamilia()
                item.Padding = padding
                item.Margin = margen
                ' Each item takes the list width minus 25 and is 5 pixels shorter than its minimum
                ' height. The sorted key also becomes the control's Name.
                item.Width = Me.Width - 25
                item.Height = item.MinimumSize.Height - 5
                item.TipoObjeto = Me._tipo
                item.Name = id
                item.properties = props
                item.parameters = parameters
                item.FillProperties()
                AddHandler item.Click, AddressOf clickItem
                AddHandler item.ClickAnadirAProyecto, AddressOf clickAddToProject
                listaCompleta.Add(item)
            Next
            ' All controls are added in one call, in key order, and that order is the one the
            ' filters and selection walk through.
            Listado.Controls.AddRange(Me.listaCompleta.ToArray())
        Catch ex As Exception

        End Try
        Me.ResumeLayout()
    End Function

    ''' <summary>
    ''' Refreshes existing items only when the record count equals the item count; otherwise nothing
    ''' changes. Records are matched by UNIQUE REF, and an item with no matching record keeps its
    ''' old properties. Nothing is awaited, and exceptions are swallowed.
    ''' </summary>
    Public Async Function UpdateLista(lista As List(Of Dictionary(Of String, String))) As Task
        Try
            If lista.Count = Items.Count Then
                For Each control As PIMItemFamilia In Items
                    Dim key As String = control.properties("UNIQUE REF")
                    For Each props As Dictionary(Of String, String) In lista
                        If props("UNIQUE REF") = key Then
                            control.properties = props
                            control.updateParameters()
                            Exit For
                        End If
                    Next
                Next
            End If
        Catch ex As Exception

        End Try
    End Function

#End Region

End Class
