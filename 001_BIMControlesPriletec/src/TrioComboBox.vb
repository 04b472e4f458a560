''' <summary>
''' Stores three values per item as first + separator + second + separator + third and splits on the
''' same separator to read them back. Items stay in the order they were added. A value that itself
''' contains the separator shifts the parts: AddValues("A - B", "C", "D") splits as "A", "B", "C".
''' Separador falls back to " - " when set to empty.
''' </summary>
Public Class TrioComboBox
    Inherits ComboBox

    Private Const SEPARADOR_PREDETERMINADO As String = " - "
    Private separator As String = SEPARADOR_PREDETERMINADO

    Public Property Separador As String
        Get
            Return (separator)
        End Get
        Set(ByVal value As String)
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

    Public Function AddValues(first As String, second As String, third As String) As Boolean
        Try
            Me.Items.Add(first + separator + second + separator + third)
        Catch ex As Exception
            Return (False)
        End Try
        Return (True)
    End Function

    ''' <summary>
    ''' An item with fewer than two separators makes partes(1) or partes(2) throw out of this
    ''' method.
    ''' </summary>
    Public Function ContainsValues(first As String, second As String, third As String) As Boolean
        Dim _contains As Boolean = False

        For Each item As String In Me.Items
            Dim partes As String() = item.Split(New String() {separator}, StringSplitOptions.None)
            If first = partes(0).Trim _
                And second = partes(1).Trim _
                And third = partes(2).Trim Then
                Return True
            End If
        Next

        Return (_contains)
    End Function

    ''' <summary>
    ''' Each Selected function returns "" when Text has too few parts, for example SelectedThird on
    ''' "X - Y".
    ''' </summary>
    Public Function SelectedFirst() As String
        Try
            Return (Me.Text.Split(New String() {separator}, StringSplitOptions.None)(0).Trim())
        Catch ex As Exception
            Return ("")
        End Try
    End Function

    Public Function SelectedSecond() As String
        Try
            Return (Me.Text.Split(New String() {separator}, StringSplitOptions.None)(1).Trim())
        Catch ex As Exception
            Return ("")
        End Try
    End Function

    Public Function SelectedThird() As String
        Try
            Return (Me.Text.Split(New String() {separator}, StringSplitOptions.None)(2).Trim())
        Catch ex As Exception
            Return ("")
        End Try
    End Function

End Class
