' Fills every nested ComboBox with the options of one column of a CSV parameter table and reports
' option changes to the host. FillOptions builds the file name from ClaseCTE and reads the rows
' for Tipo into parameters, one dictionary per row. It then matches each combo's upper-cased Tag
' to a column name and loads that column's distinct values. It hooks the combos' change events to
' OptionChanged and the parent PIMGrupo's checkedChange to a recalculation. BuscarValor uses the
' same rows to look up one column of the first row that matches a set of key/value pairs.
Imports System.ComponentModel
Imports BIMUtilidades
Imports System.Drawing.Design
Public Class PIMPanelCTE
    Inherits Panel

    ''' <summary>
    ''' Rows of the loaded CSV, keyed by column name; Nothing until FillOptions reads a file, and
    ''' BuscarValor returns Nothing while it stays Nothing.
    ''' </summary>
    Public parameters As List(Of Dictionary(Of String, String)) = Nothing
    ''' <summary>
    ''' Rebuilt on every FillOptions call and keyed by control Name, so two registered combos with
    ''' the same Name make Add throw into FillOptions' empty Catch.
    ''' </summary>
    Private listaCtl As Dictionary(Of String, Control) = Nothing
    Private nombreCTE As String


    ''' <summary>
    ''' Carries the panel's own NombreValor and Value, not the text of the combo that changed.
    ''' </summary>
    Public Event OptionChanged(sender As PIMPanelCTE, nombreValor As String, valor As String)
    Public Event ValueCalculated(sender As PIMPanelCTE, valor As String)

    Private _tipo As TypeObject = TypeObject.Cubiertas
    Private _clase As claseCTE = claseCTE.HE

    Private _Value As String = Nothing
    Private _nombreValor As String = Nothing
    Private _operador As String = "="
    Private _controlValor As Label = Nothing

    Private _valoresFijos As New List(Of String)
    Private myList As New List(Of String)

    Public Property Tipo As TypeObject
        Get
            Return _tipo
        End Get

        Set(ByVal value As TypeObject)
            _tipo = value

            ' The property setters in this class only repaint in the designer, so the designer
            ' shows the new setting; at run time nothing is redrawn or reloaded until FillOptions
            ' is called again.
            If (Me.DesignMode) Then
                Me.Invalidate()
            End If
        End Set
    End Property

    Public Property ClaseCTE As claseCTE
        Get
            Return _clase
        End Get

        Set(ByVal value As claseCTE)

            _clase = value

            If (Me.DesignMode) Then
                Me.Invalidate()
            End If
        End Set
    End Property

    Public Property NombreValor As String
        Get
            Return _nombreValor
        End Get

        Set(ByVal value As String)
            _nombreValor = value

            If (Me.DesignMode) Then
                Me.Invalidate()
            End If
        End Set
    End Property

    Public Property ControlValor As Label
        Get
            Return _controlValor
        End Get

        Set(ByVal value As Label)
            _controlValor = value

            If (Me.DesignMode) Then
                Me.Invalidate()
            End If
        End Set
    End Property

    Public Property Operador() As String
        Get
            Return _operador
        End Get

        Set(ByVal value As String)
            _operador = value

            If (Me.DesignMode) Then
                Me.Invalidate()
            End If
        End Set
    End Property

    Public Property Value As String
        Get
            Return _Value
        End Get
        Set(ByVal value As String)
            _Value = value

            If (Me.DesignMode) Then
                Me.Invalidate()
            End If
        End Set
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    <Editor("System.Windows.Forms.Design.StringCollectionEditor, System.Design, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", GetType(UITypeEditor))> _
    Public Property ValoresFijos As List(Of String)
        Get
            ' Recreates the list if it was set to Nothing, so callers and the string-collection
            ' editor always get a list to add to.
            If _valoresFijos Is Nothing Then _valoresFijos = New List(Of String)
            Return _valoresFijos
        End Get
        Set(ByVal value As List(Of String))
            _valoresFijos = value

            If (Me.DesignMode) Then
                Me.Invalidate()
            End If
        End Set
    End Property

    Public Sub FillOptions()
        Try
            ' Any exception in this body, such as a combo whose Tag is Nothing, ends the fill
            ' silently, and combos not yet reached keep their old items.
            listaCtl = New Dictionary(Of String, Control)

            Dim mydatas As New Datas

            ' With the default ClaseCTE of HE the enum name is "HE", so the file read is
            ' "CTE-HE.csv".
            nombreCTE = [Enum].GetName(GetType(claseCTE), ClaseCTE)
            parameters = mydatas.readExcelFile(Tipo, "CTE-" & nombreCTE & ".csv")

            If parameters IsNot Nothing Then
                ' GetAllChildren matches the exact ComboBox type only, so derived combos such as
                ' PairComboBox are neither filled nor hooked.
                For Each ctrl In GetAllChildren(Me, GetType(ComboBox))
                    ' Column names in the CSV are compared case-sensitively, so only upper-case
                    ' headers match the upper-cased Tag.
                    Dim tag As String = ctrl.Tag.ToString.ToUpper()
                    Dim myList As List(Of String) = getParameter(tag)

                    If myList.Count > 0 Then
                        If TypeOf (ctrl) Is ComboBox Then
                            Dim myCombo As ComboBox = ctrl
                            ' Hidden combos keep their items but are still hooked and registered
                            ' below.
                            If ctrl.Visible Then

                                myCombo.Items.Clear()
                                For Each p In myList
                                    If p <> "" Then
                                        myCombo.Items.Add(p)
                                    End If
                                Next
                                ' The first distinct value is shown even when it is an empty
                                ' string that was left out of Items.
                                myCombo.Text = myList.Item(0)
                            End If

                            ' Handlers are removed before being added, so repeated FillOptions
                            ' calls keep one OptionChanged per change.
                            RemoveHandler myCombo.SelectedIndexChanged, AddressOf OptionsTextChanged
                            RemoveHandler myCombo.TextChanged, AddressOf OptionsTextChanged
                            RemoveHandler myCombo.DropDown, AddressOf AdjustComboBoxWidth
                            AddHandler myCombo.SelectedIndexChanged, AddressOf OptionsTextChanged
                            AddHandler myCombo.TextChanged, AddressOf OptionsTextChanged
                            AddHandler myCombo.DropDown, AddressOf AdjustComboBoxWidth
                            listaCtl.Add(ctrl.Name, ctrl)
                        End If
                    End If

                Next
            End If
            ' Remove-then-add keeps a single checkedChange subscription however many times
            ' FillOptions runs.
            If TypeOf (Me.Parent) Is PIMGrupo Then
                RemoveHandler DirectCast(Me.Parent, PIMGrupo).checkedChange, AddressOf PanelCTE_checkedChange
                AddHandler DirectCast(Me.Parent, PIMGrupo).checkedChange, AddressOf PanelCTE_checkedChange
            End If

            calculateCurrentValue()
        Catch e As Exception

        End Try

    End Sub

    Private Sub PanelCTE_checkedChange(sender As Object, check As Object)
        calculateCurrentValue()
    End Sub

    ''' <summary>
    ''' Recurses depth-first: it yields the matching descendants of each child before the direct
    ''' children themselves.
    ''' </summary>
    Private Function GetAllChildren(ByVal control As Control, type As Type) As IEnumerable(Of Control)
        Dim controls = control.Controls.Cast(Of Control)()

        Return controls.SelectMany(Function(ctrl) GetAllChildren(ctrl, type)).Concat(controls).Where(Function(c) c.GetType() = type)
    End Function

    Public Function calculateCurrentValue(Optional valorParaCalculo As Dictionary(Of String, String) = Nothing) As Boolean
        Dim bReturn As Boolean = True

        Return bReturn
    End Function

    Private Sub OptionsTextChanged(sender As Object, e As EventArgs)
        calculateCurrentValue()

        RaiseEvent OptionChanged(Me, NombreValor, Value)
    End Sub

    ''' <summary>
    ''' Gathers the values of column nombre in row order, keeping only the first occurrence of each,
    ''' so rows A, B, A give A, B; a column missing from every row gives an empty list.
    ''' </summary>
    Private Function getParameter(nombre As String) As Object
        Dim myList As New List(Of String)

        For Each d In parameters
            For Each k In d.Keys
                If k = nombre Then
                    Dim val As String = d(k)
                    If Not myList.Contains(val) Then
                        myList.Add(val)
                    End If
                End If
            Next
        Next

        Return myList
    End Function

    ''' <summary>
    ''' Shared so it can serve as the DropDown handler of any ComboBox; it only widens the list and
    ''' never narrows it, and it expects every item to be a String.
    ''' </summary>
    Public Shared Sub AdjustComboBoxWidth(ByVal sender As Object, ByVal e As EventArgs)
        Dim senderComboBox = DirectCast(sender, ComboBox)

        Dim width As Integer = senderComboBox.DropDownWidth
        Dim g As Graphics = senderComboBox.CreateGraphics()
        Dim font As Font = senderComboBox.Font
        Dim vertScrollBarWidth As Integer = If(senderComboBox.Items.Count > senderComboBox.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Dim newWidth As Integer

        For Each s As String In DirectCast(sender, ComboBox).Items
            ' e.g. a widest item of 180 px with 12 items, MaxDropDownItems 8 and a 17 px scroll
            ' bar gives 202, set when wider than the current width.
            newWidth = CInt(g.MeasureString(s, font).Width) + vertScrollBarWidth + 5
            If width < newWidth Then width = newWidth
        Next
        g.Dispose()
        senderComboBox.DropDownWidth = width
    End Sub

    ''' <summary>
    ''' A row matches when each key of propiedades that the row has carries the same value; keys the
    ''' row lacks are ignored, so an empty propiedades matches the first row with the column. For
    ''' rows {ZONA=A, U=0.5} and {ZONA=C, U=0.4}, asking for U with ZONA=C returns "0.4".
    ''' </summary>
    Public Function BuscarValor(nombreParametro As String, propiedades As Dictionary(Of String, String)) As String
        Try
            If parameters IsNot Nothing Then
                For Each d In parameters
                    Dim igual As Boolean = True
                    For Each kvp In propiedades
                        If Not igual Then Exit For
                        If d.ContainsKey(kvp.Key) Then
                            igual = d(kvp.Key) = kvp.Value
                        End If
                    Next

                    If igual Then
                        If d.ContainsKey(nombreParametro) Then
                            Return d(nombreParametro)
                        End If
                    End If
                Next
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try

        Return Nothing
    End Function
End Class
