''' <summary>
''' A filter control built around a two-thumb slider: it lets a user pick a value range, shows it as
''' text and reports it with the valueChanged event. Most properties pass straight through to the
''' child controls: the title checkbox Titulo, the slider, and the Valor and Unidades labels. The
''' slider's ValueChanged event rounds both ends to Decimales and raises valueChanged. SliderMoved
''' only refreshes the range text. Checking or unchecking the title enables PanelOpciones, both here
''' and on sibling PIMFiltro controls whose Id appears in the semicolon-separated Hijos list.
''' </summary>
Public Class PIMFiltro

    Public Event valueChanged(ByVal sender As PIMFiltro, ByVal valorMin As Single, ByVal valorMax As Single)
    ''' <summary>
    ''' Is True only while slider_ValueChanged refreshes the text and raises valueChanged.
    ''' </summary>
    Dim changing As Boolean = False
    Private _id As String = Nothing
    Private _multi As Decimal = 1
    Private _decimales As Int32 = 0
    ''' <summary>
    ''' Holds the Ids of sibling PIMFiltro controls, separated by semicolons, whose PanelOpciones
    ''' follows this control's checkbox.
    ''' </summary>
    Private _hijos As String = Nothing
    Private _operador As String = Nothing

#Region "Propiedades"
    ''' <summary>
    ''' Each setter in this region repaints only in the designer; at run time it just stores the
    ''' value or passes it to a child control.
    ''' </summary>
    Property Id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Operador() As String
        Get
            Return _operador
        End Get
        Set(ByVal value As String)
            _operador = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Hijos() As String
        Get
            Return _hijos
        End Get
        Set(ByVal value As String)
            _hijos = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Checked() As Boolean
        Get
            Return Titulo.Checked
        End Get
        Set(ByVal value As Boolean)
            Titulo.Checked = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Title() As String
        Get
            Return Titulo.Text
        End Get
        Set(ByVal value As String)
            Titulo.Text = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Multiplicador() As Single
        Get
            Return CType(_multi, Single)
        End Get
        Set(ByVal value As Single)
            _multi = value
            ' This scales the slider's current bounds rather than setting them fresh, so each new
            ' value multiplies whatever range is already there.
            multiplyControl(value)
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Minimo() As Single
        Get
            Return slider.Minimum
        End Get
        Set(ByVal value As Single)
            slider.Minimum = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Maximo() As Single
        Get
            Return slider.Maximum
        End Get
        Set(ByVal value As Single)
            slider.Maximum = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property ValueMin() As Single
        Get
            ' Math.Round uses banker's rounding, so with Decimales 1 a raw 2.46 reads as 2.5, and
            ' 2.25 reads as 2.2.
            Return Math.Round(slider.ValueMin, _decimales)
        End Get
        Set(ByVal value As Single)
            slider.ValueMin = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property ValueMax() As Single
        Get
            Return Math.Round(slider.ValueMax, _decimales)
        End Get
        Set(ByVal value As Single)
            slider.ValueMax = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Units() As String
        Get
            Return Unidades.Text
        End Get
        Set(ByVal value As String)
            Unidades.Text = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property Decimales() As Int32
        Get
            Return _decimales
        End Get
        Set(ByVal value As Int32)
            _decimales = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Private Sub setTitle()
        ' Both ends are compared as formatted text, so nearby values count as one value. With
        ' Decimales 0, ends of 3.2 and 3.4 both format as "3" and the label reads "Valor único:
        ' 3".
        If ValueMin.ToString("F" & Decimales, System.Globalization.CultureInfo.InvariantCulture) = ValueMax.ToString("F" & Decimales, System.Globalization.CultureInfo.InvariantCulture) Then
            Valor.Text = "Valor único: " & ValueMin.ToString("F" & Decimales, System.Globalization.CultureInfo.InvariantCulture)
        Else
            Valor.Text = "Entre " & ValueMin.ToString("F" & Decimales, System.Globalization.CultureInfo.InvariantCulture) & " y " & ValueMax.ToString("F" & Decimales, System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

#End Region

    Private Sub PIMFiltro_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        setTitle()
        ' An empty title hides the checkbox once the handle exists; PanelOpciones then keeps
        ' whatever Enabled state it already had.
        If (Title = "") Then
            Titulo.Visible = False
        End If
    End Sub

    Private Sub Titulo_CheckedChanged(sender As Object, e As EventArgs) Handles Titulo.CheckedChanged
        Try
            PanelOpciones.Enabled = Titulo.Checked
            ' Only direct siblings in Parent.Controls are searched. Any exception, such as Parent
            ' being Nothing, is swallowed, and valueChanged is then not raised.
            If Not _hijos Is Nothing Then
                For Each hijoId As String In _hijos.Split(";")
                    For Each objeto As Object In Parent.Controls
                        If TypeOf objeto Is PIMFiltro Then
                            Dim filtro As PIMFiltro = objeto
                            If filtro.Id = hijoId Then
                                filtro.PanelOpciones.Enabled = Titulo.Checked
                            End If
                        End If
                    Next
                Next
            End If
            ' Unlike the slider path, this raises the raw slider values, not values rounded to
            ' Decimales.
            RaiseEvent valueChanged(Me, slider.ValueMin, slider.ValueMax)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub slider_ValueChanged(sender As PIMDoubleSlider, valueMin As Single, valueMax As Single) Handles slider.ValueChanged
        Try
            changing = True
            Try
                setTitle()
                ' Formatting and parsing with the invariant culture cuts each end to Decimales
                ' places. With Decimales 2, 1.23456 becomes "1.23" and then 1.23, whatever the
                ' machine's decimal separator is.
                Dim min As Single = Single.Parse(valueMin.ToString("F" & Decimales, System.Globalization.CultureInfo.InvariantCulture), System.Globalization.CultureInfo.InvariantCulture)
                Dim max As Single = Single.Parse(valueMax.ToString("F" & Decimales, System.Globalization.CultureInfo.InvariantCulture), System.Globalization.CultureInfo.InvariantCulture)
                RaiseEvent valueChanged(Me, min, max)
            Catch ex As Exception

            End Try

            changing = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub slider_SliderMoved(sender As PIMDoubleSlider, valueMin As Single, valueMax As Single) Handles slider.SliderMoved
        setTitle()
    End Sub

    Private Sub Valor_TextChanged(sender As Object, e As EventArgs)
        Try
            Dim v As String = Valor.Text
            If IsNumeric(v) Then
                Dim vi As Integer = CInt(v)
                Try
                    Dim actividad As Boolean = Titulo.Checked
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub multiplyControl(ByVal Value As Decimal)
        Try
            ' With bounds 0 and 10, a value of 2 gives 0 and 20; setting 2 again gives 0 and 40.
            Minimo *= CSng(Value)
            Maximo *= CSng(Value)
            setTitle()
        Catch ex As Exception

        End Try
    End Sub

    Public Function activo() As Boolean
        ' Can return False even while this control's own box is checked, because a parent filter's
        ' checkbox also sets PanelOpciones.Enabled through its Hijos list.
        Return PanelOpciones.Enabled
    End Function

End Class
