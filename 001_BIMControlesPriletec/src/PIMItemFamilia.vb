#Region "Imports"

'LIBRERIAS
Imports InterfaceControls
Imports System.Windows.Forms
Imports System.Collections.Specialized

Imports BIMUtilidades

#End Region


Public Class PIMItemFamilia

    ''' <summary>
    ''' Every control whose background follows the selected state; it is filled by FillProperties,
    ''' so it stays Nothing until that has run.
    ''' </summary>
    Dim listaControles As List(Of Control) = Nothing
    ''' <summary>
    ''' Maximum characters per tooltip line, passed to MultilineTooltip.
    ''' </summary>
    Const TOOLTIP_WIDTH As Integer = 60
    Dim tooltipInfo As ToolTip = Nothing

#Region "PROPIEDADES"

#Region "Eventos"

    ''' <summary>
    ''' Raised from ClickControl, which sets Activo to True first, so activo is always True here.
    ''' </summary>
    Public Event Click(sender As PIMItemFamilia, activo As Boolean)
    Public Event ClickAnadirAProyecto(sender As PIMItemFamilia)

#End Region

#Region "Aspecto"

    ''' <summary>
    ''' Background for the unselected state; colorOn is used while Activo is True.
    ''' </summary>
    Dim colorOff As System.Drawing.Color = System.Drawing.Color.White
    Dim colorOn As System.Drawing.Color = System.Drawing.Color.LightSalmon

#End Region

#Region "Funcionamiento"

    Dim _favorito As Boolean = False

#End Region

#End Region

#Region "PROPERTIES"
    Private _tipo As TypeObject = TypeObject.Cubiertas

    Private _properties As Dictionary(Of String, String) = Nothing
    Public Property properties As Dictionary(Of String, String)
        Get
            Return _properties
        End Get
        Set(value As Dictionary(Of String, String))
            _properties = value
            ' In the designer the new value only triggers a repaint; outside it nothing is redrawn
            ' until FillProperties is called.
            If Me.DesignMode Then
                Me.Invalidate() 'Invocamos el evento OnPaint.
                Exit Property
            End If
        End Set
    End Property

    Private _parameters As Dictionary(Of String, Object) = Nothing
    Public Property parameters As Dictionary(Of String, Object)
        Get
            Return _parameters
        End Get
        Set(value As Dictionary(Of String, Object))
            _parameters = value
            If Me.DesignMode Then
                Me.Invalidate() 'Invocamos el evento OnPaint.
                Exit Property
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the whole item from _parameters, reading display text from _properties through
    ''' getValue, so both dictionaries should be set first. Any exception is swallowed, and the
    ''' steps after it are skipped.
    ''' </summary>
    Public Sub FillProperties()
        Try
            Dim i As Integer = 0

            ' Disposing a child also removes it from PanelOpciones.Controls, so Controls(0) moves
            ' on each pass and the loop ends when the panel is empty.
            While PanelOpciones.Controls.Count > 0
                PanelOpciones.Controls(0).Dispose()
            End While
            PanelOpciones.Controls.Clear()
            controlesParametros.Clear()
            IconAddToProject.Visible = False

            ' With no parameters the option panels are already cleared and the add-to-project icon
            ' is hidden, but the title, icon and tooltip keep their previous values.
            If _parameters Is Nothing Then
                Exit Sub
            End If

            i = 0
            For Each parametro As Dictionary(Of String, Object) In _parameters("VALORES")

                Dim Panel As PIMOptionFamilia = New PIMOptionFamilia
                ' The VALOR text becomes the key used later by updateParameters. A key repeated
                ' within VALORES throws here, and the rest of the build is abandoned.
                controlesParametros.Add(parametro("VALOR"), Panel)
                Panel.BackColor = Color.Transparent

                Panel.titulo.Text = parametro("TITULO")
                Panel.Valor.Text = getValue(parametro("VALOR"))

                If parametro.ContainsKey("ANCHO") Then
                    Panel.Width = parametro("ANCHO")
                    Panel.MaximumSize = New Size(Panel.Width, Panel.Height)
                End If

                Panel.Unidad.Text = parametro("UNIDAD")
                ' With no unit, the value label takes the freed space and a larger bold font.
                If Panel.Unidad.Text = "" Then
                    Panel.Unidad.Visible = False
                    Panel.Valor.Height = 63
                    Panel.Valor.Font = New Font(Panel.Valor.Font.FontFamily, 14, FontStyle.Bold)
                End If

                ' A size that cannot be converted is ignored, and the font set above is kept.
                If parametro.ContainsKey("TAMANO_FUENTE") Then
                    Try
                        Dim fontSize As Integer = Convert.ToInt32(parametro("TAMANO_FUENTE"))
                        Panel.Valor.Font = New Font(Panel.Valor.Font.FontFamily, fontSize, FontStyle.Bold)
                    Catch ex As Exception

                    End Try
                End If

                If parametro.ContainsKey("AUTOELLIPSIS") Then
                    Panel.Valor.AutoEllipsis = parametro("AUTOELLIPSIS")
                End If

                PanelOpciones.Controls.Add(Panel)

                ' i accumulates the horizontal space of all option panels. For example, two panels
                ' 80 wide with margins of 3 and 3 give i = 172.
                i += Panel.Width + Panel.Margin.Left + Panel.Margin.Right

            Next

            ' Panel2 is sized to fit the options, and Panel1 gets the rest. With Me.Width = 500
            ' and i = 172, SplitterDistance = 328.
            Contenedor.SplitterDistance = Me.Width - (i + 0)

            Dim dm As Datas = New Datas()

            Dim img_icono As String = dm.getImage(TipoObjeto, _parameters("ICONO").item("VALOR"), "png")
            If img_icono IsNot Nothing Then
                Dim oldIcono As Image = Me.Icono.Image
                ' The image is copied into a new Bitmap so the file is released when the Using
                ' block disposes the source. The old image is disposed only after the new one is
                ' assigned.
                Using src As Image = Image.FromFile(img_icono)
                    Me.Icono.Image = New Bitmap(src)
                End Using
                If oldIcono IsNot Nothing Then oldIcono.Dispose()
            End If

            tituloA.Text = getValue(_parameters("TITULO").item("VALOR"))
            descripcionA.Text = getValue(_parameters("DESCRIPCION").item("VALOR"))

            If _parameters.ContainsKey("TOOLTIP") Then
                ' The earlier tooltip is disposed so repeated calls do not leave several tooltips
                ' attached to infoIcon.
                If tooltipInfo IsNot Nothing Then tooltipInfo.Dispose()
                Dim tt As ToolTip = New ToolTip()
                tooltipInfo = tt
                tt.AutoPopDelay = 5000
                tt.InitialDelay = 500
                tt.ReshowDelay = 200
                tt.ShowAlways = True

                Dim htm As String = getValue(_parameters("TOOLTIP").item("VALOR"))

                tt.SetToolTip(infoIcon, MultilineTooltip(htm, TOOLTIP_WIDTH))
            Else
                infoIcon.Visible = False
            End If

            listaControles = New List(Of Control)
            ' The favourite icon is left out so clicking it only toggles the favourite and does
            ' not select the item.
            For Each c As Control In Me.Controls
                If c IsNot IconFavorito Then
                    listaControles.Add(c)
                End If
            Next
            For Each c As Control In Contenedor.Panel1.Controls
                If c IsNot IconFavorito Then
                    listaControles.Add(c)
                End If
            Next
            For Each c As Control In PanelOpciones.Controls
                If c IsNot IconFavorito Then
                    listaControles.Add(c)
                End If
            Next
            ' Se añade evento de Click para detectar Click en PIMItem
            For Each c As Control In listaControles
                ' Removing before adding keeps one handler per control when FillProperties runs
                ' again.
                RemoveHandler c.Click, AddressOf ClickControl
                AddHandler c.Click, AddressOf ClickControl
            Next
            ' Both split panels are added after the handler loop, so they are recoloured by
            ' MarcoSeleccionado but get no click handler from it.
            listaControles.Add(Contenedor.Panel1) ' Se añade "Contenedor.Panel1" a ListaControles y se encuentra el eventodeclick , porque el control es un "contenedor"
            listaControles.Add(Contenedor.Panel2) ' Se añade "Contenedor.Panel2" a ListaControles y se encuentra el eventodeclick , porque el control es un "contenedor"

            setFavorito()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Maps each VALOR key to the option panel that shows it.
    ''' </summary>
    Dim controlesParametros As Dictionary(Of String, PIMOptionFamilia) = New Dictionary(Of String, PIMOptionFamilia)

#Region "GETTERS"

    ''' <summary>
    ''' Greedy word wrap on spaces, with every line ending in a newline. A line can hold lineWidth +
    ''' 1 characters, because the joining space is not counted: with width 10, "abcde" and "fghij"
    ''' give "abcde fghij".
    ''' </summary>
    Private Function MultilineTooltip(text As String, lineWidth As Integer) As String
        Dim res As StringCollection = New StringCollection()
        Dim txt() As String = text.Split(" "c)
        Dim line As String = ""
        For Each w As String In txt
            ' A word at least lineWidth long closes the current line and gets a line of its own.
            If (w.Length >= lineWidth) Then
                If (line.Length > 0) Then
                    res.Add(line)
                End If
                res.Add(w)
                line = ""
            ElseIf (line.Length + w.Length > lineWidth) Then
                res.Add(line)
                line = w
            Else
                If (line.Length = 0) Then
                    line = w
                Else
                    line += " " + w
                End If
            End If
        Next
        ' The last line is always added, even if it is empty after a long word.
        res.Add(line)

        Dim res2 As String = ""
        For Each l As String In res
            res2 += l + Environment.NewLine
        Next

        Return res2
    End Function

    Public Property TipoObjeto As TypeObject
        Get
            Return _tipo
        End Get
        Set(value As TypeObject)
            _tipo = value
            If Me.DesignMode Then
                Me.Invalidate() 'Invocamos el evento OnPaint.
            End If
        End Set
    End Property

    Public Property Favorito As Boolean
        Get
            Return _favorito
        End Get
        Set(value As Boolean)
            _favorito = value
            If Me.DesignMode Then
                Me.Invalidate() 'Invocamos el evento OnPaint.
                Exit Property
            End If

            setFavorito()

        End Set
    End Property

    ''' <summary>
    ''' Keys are uppercased. A missing key, or properties being Nothing, yields "--".
    ''' </summary>
    Public Function getValue(valor As String) As String
        Try
            If (properties.ContainsKey(valor.ToUpper)) Then
                Return _properties(valor.ToUpper())
            End If
        Catch ex As Exception

        End Try
        Return "--"
    End Function

    ''' <summary>
    ''' Only overwrites keys that already exist; unknown keys are ignored.
    ''' </summary>
    Public Sub setValue(key As String, valor As String)

        If (properties.ContainsKey(key.ToUpper)) Then
            _properties(key.ToUpper()) = valor
        End If

    End Sub

    ''' <summary>
    ''' Pushes the current _properties values into the option panels. A key missing from _properties
    ''' throws KeyNotFoundException.
    ''' </summary>
    Public Sub updateParameters()
        For Each v As String In controlesParametros.Keys
            controlesParametros(v).setValue(_properties(v.ToUpper()))
        Next
    End Sub

    ''' <summary>
    ''' Like getValue, but returns Nothing instead of "--" when the key is missing.
    ''' </summary>
    Public Function getProperty(propiedad As String) As String

        propiedad = propiedad.ToUpper()

        If (_properties.ContainsKey(propiedad)) Then
            Return _properties(propiedad)
        End If

        Return Nothing
    End Function

#End Region

#End Region


#Region "Eventos"


    ''' <summary>
    ''' Queries the FavoritoUsuario store instead of returning _favorito.
    ''' </summary>
    Public Function isFavorito() As Boolean
        Return FavoritoUsuario.isFavorito(_tipo, _properties("FAMILIA"))
    End Function


    Private Sub Cerramiento_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Try
            If Not Me.DesignMode Then

                ' Needs _properties with a FAMILIA key before Load. Otherwise the exception is
                ' swallowed and _favorito stays False.
                If FavoritoUsuario.isFavorito(_tipo, _properties("FAMILIA")) Then
                    _favorito = True
                    setFavorito(True, True)
                Else
                    _favorito = False
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ClickControl(sender As Object, e As EventArgs)

        ' Para que se quede pulsado el PIMItemFamilia de forma indefinida
        Activo = True
        RaiseEvent Click(Me, Activo)

    End Sub

    Private _activo As Boolean = False
    ''' <summary>
    ''' Outside the designer, setting Activo recolours the item through MarcoSeleccionado.
    ''' </summary>
    Public Property Activo As Boolean
        Get
            Return _activo
        End Get
        Set(value As Boolean)
            _activo = value
            If Me.DesignMode Then
                Me.Invalidate() 'Invocamos el evento OnPaint.
                Exit Property
            End If

            MarcoSeleccionado()
        End Set
    End Property

    ' Muestra el color de fondo para el control(no pulsado o pulsado)
    Private Sub MarcoSeleccionado()

        ' Before FillProperties has run, listaControles is Nothing, so the loop throws and
        ' Me.BackColor is not changed either.
        Try

            Dim col As Color = colorOff
            If (_activo) Then
                col = colorOn
            End If

            For Each c As Control In listaControles
                ' Controls that carry a Tag keep their own background colour.
                If c.Tag Is Nothing Then
                    c.BackColor = col
                End If

            Next
            Me.BackColor = col

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Shows the "on" image when _favorito is set or when force and value are both True.
    ''' setFavorito(True, False) therefore falls back to the stored state.
    ''' </summary>
    Private Sub setFavorito(Optional force As Boolean = False, Optional value As Boolean = False)
        Dim img As Image
        If _favorito Or (force And value) Then
            img = My.Resources.favorito_on
        Else
            img = My.Resources.favorito_off
        End If
        IconFavorito.Image = img

    End Sub

    ''' <summary>
    ''' Toggling through the property updates the icon, and then the new state is saved to or
    ''' removed from FavoritoUsuario.
    ''' </summary>
    Private Sub Favorito_Click(sender As Object, e As EventArgs) Handles IconFavorito.Click
        Favorito = Not Favorito
        If Favorito Then
            FavoritoUsuario.Add(_tipo, _properties("FAMILIA"))
            Exit Sub
        End If
        FavoritoUsuario.Remove(_tipo, _properties("FAMILIA"))

    End Sub

    ''' <summary>
    ''' Previews the "on" star while hovering; MouseLeave restores the image matching _favorito.
    ''' </summary>
    Private Sub IconFavorito_MouseHover(sender As Object, e As EventArgs) Handles IconFavorito.MouseHover
        setFavorito(True, True)
    End Sub

    Private Sub IconFavorito_MouseLeave(sender As Object, e As EventArgs) Handles IconFavorito.MouseLeave
        setFavorito(True, False)
    End Sub

    ''' <summary>
    ''' Only notifies listeners; the item itself does nothing more.
    ''' </summary>
    Private Sub IconAddToProject_Click(sender As Object, e As EventArgs) Handles IconAddToProject.Click

        RaiseEvent ClickAnadirAProyecto(Me)

    End Sub

#End Region

End Class
