''' <summary>
''' Stores each pair as a single item string, first + separator + second, and reads pairs back by
''' splitting item or Text on the same separator. AddPair("A1", "Wall") adds "A1 - Wall" with the
''' default separator. AddPair re-sorts all items as strings after each add, so the order follows
''' the first value's text. Changing Separador after items exist makes them split on the new
''' separator.
''' </summary>
Public Class PairComboBox

    Inherits ComboBox

    Private Const SEPARADOR_PREDETERMINADO As String = " - "
    Private separator As String = SEPARADOR_PREDETERMINADO

    Public Property Separador As String
        Get
            Return (separator)
        End Get
        Set(ByVal value As String)
            ' An empty separator would make splitting meaningless, so it falls back to " - ".
            If value = "" Then
                separator = SEPARADOR_PREDETERMINADO
            Else
                separator = value
            End If

            If DesignMode Then
                Me.Invalidate()
            End If
        End Set
    End Property

    Public Function AddPair(first As String, second As String) As Boolean
        Try
            Me.Items.Add(first + separator + second)

            ReSort()

        Catch ex As Exception
            Return (False)
        End Try
        Return (True)
    End Function

    ''' <summary>
    ''' Both parts are compared after Trim; any item without the separator makes the index (1) throw
    ''' out of this method.
    ''' </summary>
    Public Function ContainsPair(first As String, second As String) As Boolean
        Dim _contains As Boolean = False

        For Each item As String In Me.Items
            If first = item.Split(New String() {separator}, StringSplitOptions.None)(0).Trim _
                And second = item.Split(New String() {separator}, StringSplitOptions.None)(1).Trim Then
                Return True
            End If
        Next

        Return (_contains)
    End Function

    Public Function GetSelectedPair() As KeyValuePair(Of String, String)
        ' Text without the separator gives "" as the second value, as SelectedSecond does.
        Dim first = Me.Text.Split(New String() {separator}, StringSplitOptions.None)(0).Trim()
        Dim second = SelectedSecond()

        Return (New KeyValuePair(Of String, String)(first, second))
    End Function

    Public Function SelectedFirst() As String
        ' With no separator in Text this returns the whole trimmed text.
        Return (Me.Text.Split(New String() {separator}, StringSplitOptions.None)(0).Trim())
    End Function

    Public Function SelectedSecond() As String
        Try
            Return (Me.Text.Split(New String() {separator}, StringSplitOptions.None)(1).Trim())
        Catch ex As Exception
            Return ("")
        End Try
    End Function

    ''' <summary>
    ''' Copies the items, sorts them with the default string comparison, and reloads them in that
    ''' order.
    ''' </summary>
    Private Sub ReSort()
        Dim temp As New List(Of String)

        For Each item In Me.Items
            temp.Add(CType(item, String))
        Next

        temp.Sort()
        Me.Items.Clear()
        Me.Items.AddRange(temp.ToArray)

    End Sub

End Class
