Imports System.Drawing.Drawing2D

''' <summary>
''' Banda de cabecera: pinta el fondo (liso o en degradado de BackColor a BackColor2), el borde,
''' las imágenes, y el Titulo con la Descripcion debajo, en horizontal o girados (de abajo
''' arriba) según Orientacion.
''' </summary>
Public Class BandaSuperior
    Inherits Control

    Enum Logotipo
        Acciona
        DalvifenAero
        Logotipo_Sin
        priletec
    End Enum

    Enum CornerCurveMode
        All
        AllCorner
    End Enum

    ''' <summary>
    ''' Shadows the Drawing2D enum of the same name, so PincelFondo maps each member to its
    ''' Drawing2D counterpart by hand; None and any other value give a solid fill.
    ''' </summary>
    Enum LinearGradientMode
        Horizontal
        Vertical
        None
    End Enum

    Enum Orientado
        Horizontal
        Vertical
    End Enum

    Private _titulo As String = ""
    Private _descripcion As String = ""
    ''' <summary>
    ''' Empty makes PincelFondo reuse BackColor as the second colour, so a gradient mode with no
    ''' BackColor2 paints as a flat fill.
    ''' </summary>
    Private _backColor2 As Color = Color.Empty
    Private _borderColor As Color = SystemColors.WindowFrame
    Private _borderWidth As Integer = 1
    Private _curvature As Integer = 0
    Private _colorTitulo As Color = Color.White
    Private _colorSubTitulo As Color = Color.Silver
    Private _fuenteTitulo As Font = New Font("Segoe UI", 15.75!, FontStyle.Bold)
    Private _fuenteSubTitulo As Font = New Font("Segoe UI", 12.0!)
    Private _gradientMode As LinearGradientMode = LinearGradientMode.None
    Private _orientacion As Orientado = Orientado.Horizontal
    ''' <summary>
    ''' Used three ways: as the left inset of both texts, as the top offset of Titulo, and
    ''' subtracted twice from the text width.
    ''' </summary>
    Private _margenX As Single = 20.0!
    ''' <summary>
    ''' Coordinates are in unrotated control space, because ImagenLateral is drawn before any
    ''' rotation is applied.
    ''' </summary>
    Private _situacionImagenes As Point = Point.Empty
    Private _imagenLateral As Image = Nothing
    Private _imagenesCentrales As Image() = Nothing

    Public Sub New()
        ' With UserPaint and AllPaintingInWmPaint, OnPaint draws the background too. ResizeRedraw
        ' repaints the whole band on resize, since the gradient, the centred images and the text
        ' wrapping all depend on the size.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        ' The default tall, narrow shape suits the Vertical orientation, where the text runs up
        ' the height.
        Size = New Size(120, 300)
    End Sub

#Region "Propiedades"
    Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
            ' Every property setter ends with Invalidate, so changes show on the next paint
            ' without any other call.
            Invalidate()
        End Set
    End Property

    Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Segundo color del degradado.
    ''' </summary>
    Property BackColor2() As Color
        Get
            Return _backColor2
        End Get
        Set(ByVal value As Color)
            _backColor2 = value
            Invalidate()
        End Set
    End Property

    Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value
            Invalidate()
        End Set
    End Property

    Property BorderWidth() As Integer
        Get
            Return _borderWidth
        End Get
        Set(ByVal value As Integer)
            _borderWidth = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Radio de las esquinas redondeadas (0: esquinas rectas).
    ''' </summary>
    Property Curvature() As Integer
        Get
            Return _curvature
        End Get
        Set(ByVal value As Integer)
            _curvature = value
            Invalidate()
        End Set
    End Property

    Property ColorTitulo() As Color
        Get
            Return _colorTitulo
        End Get
        Set(ByVal value As Color)
            _colorTitulo = value
            Invalidate()
        End Set
    End Property

    Property ColorSubTitulo() As Color
        Get
            Return _colorSubTitulo
        End Get
        Set(ByVal value As Color)
            _colorSubTitulo = value
            Invalidate()
        End Set
    End Property

    Property FuenteTitulo() As Font
        Get
            Return _fuenteTitulo
        End Get
        Set(ByVal value As Font)
            _fuenteTitulo = value
            Invalidate()
        End Set
    End Property

    Property FuenteSubTitulo() As Font
        Get
            Return _fuenteSubTitulo
        End Get
        Set(ByVal value As Font)
            _fuenteSubTitulo = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Horizontal o Vertical: degradado en esa dirección; cualquier otro valor: fondo liso.
    ''' </summary>
    Property GradientMode() As LinearGradientMode
        Get
            Return _gradientMode
        End Get
        Set(ByVal value As LinearGradientMode)
            _gradientMode = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Horizontal: textos en horizontal; cualquier otro valor: girados, de abajo arriba.
    ''' </summary>
    Property Orientacion() As Orientado
        Get
            Return _orientacion
        End Get
        Set(ByVal value As Orientado)
            _orientacion = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Margen de los textos respecto a los bordes.
    ''' </summary>
    Property MargenX() As Single
        Get
            Return _margenX
        End Get
        Set(ByVal value As Single)
            _margenX = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Esquina superior izquierda de ImagenLateral.
    ''' </summary>
    Property SituacionImagenes() As Point
        Get
            Return _situacionImagenes
        End Get
        Set(ByVal value As Point)
            _situacionImagenes = value
            Invalidate()
        End Set
    End Property

    Property ImagenLateral() As Image
        Get
            Return _imagenLateral
        End Get
        Set(ByVal value As Image)
            _imagenLateral = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Imágenes pintadas una bajo otra, centradas en la banda.
    ''' </summary>
    Property ImagenesCentrales() As Image()
        Get
            Return _imagenesCentrales
        End Get
        Set(ByVal value As Image())
            _imagenesCentrales = value
            Invalidate()
        End Set
    End Property

    ' Valores que la banda guarda sin pintarlos (no tiene imágenes de logotipos ni resalte).
    Property ImagenLateralOn() As Image = Nothing
    Property _ARK_LogoAuto() As Boolean = True
    Property _ARK_Logotipo() As Logotipo = Logotipo.Logotipo_Sin
    Property CurveMode() As CornerCurveMode = CornerCurveMode.All
#End Region

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        ' One pixel is taken off so that a border drawn on the right and bottom edges stays inside
        ' the client area. The floor of 1 keeps the rectangle non-empty, because
        ' LinearGradientBrush rejects a zero width or height.
        Dim rect As New Rectangle(0, 0, Math.Max(Width - 1, 1), Math.Max(Height - 1, 1))

        ' Both the path and the brush are created fresh on each paint and are disposed here.
        Using contorno As GraphicsPath = CaminoContorno(rect), fondo As Brush = PincelFondo(rect)
            g.FillPath(fondo, contorno)
            ' A BorderWidth of 0 or less skips the border; only the fill is drawn.
            If _borderWidth > 0 Then
                Using lapiz As New Pen(_borderColor, _borderWidth)
                    g.DrawPath(lapiz, contorno)
                End Using
            End If
        End Using

        ' Drawn at the image's own size, with no scaling.
        If _imagenLateral IsNot Nothing Then g.DrawImage(_imagenLateral, _situacionImagenes)
        If _imagenesCentrales IsNot Nothing Then
            ' Null entries are left out of both the sum and the loop. Worked case: Height 300 with
            ' images 60 and 40 tall gives y = (300 - 100) \ 2 = 100, so they are drawn at 100 and
            ' 160. A stack taller than the band gives a negative y, and its top is cut off.
            Dim y As Integer = (Height - _imagenesCentrales.Where(Function(i) i IsNot Nothing).Sum(Function(i) i.Height)) \ 2
            For Each imagen As Image In _imagenesCentrales
                If imagen Is Nothing Then Continue For
                ' Each image is centred horizontally on its own width.
                g.DrawImage(imagen, (Width - imagen.Width) \ 2, y)
                y += imagen.Height
            Next
        End If

        ' En vertical se pinta sobre los ejes girados: el ancho de los textos es el alto del control.
        Dim ancho As Single = Width
        If _orientacion <> Orientado.Horizontal Then
            ' The translation is applied after the rotation, so a text point (x, y) lands at (y,
            ' Height - x). Lines therefore start at the bottom edge and read upward, and each
            ' following line sits further to the right.
            g.TranslateTransform(0, Height)
            g.RotateTransform(-90)
            ancho = Height
        End If
        ' Example: Width 120 with margin 20 gives 80 in horizontal mode. Height 300 gives 260 in
        ' vertical mode. The floor of 1 keeps the layout width positive on tiny controls.
        Dim anchoTexto As Single = Math.Max(ancho - 2 * _margenX, 1)
        Dim y0 As Single = _margenX
        Using pincel As New SolidBrush(_colorTitulo)
            ' The 10000 height leaves the text free to wrap downward without being clipped. Only
            ' the width limits it.
            g.DrawString(_titulo, _fuenteTitulo, pincel, New RectangleF(_margenX, y0, anchoTexto, 10000))
            ' Measuring with the same width gives the wrapped height of Titulo, so Descripcion
            ' starts right below its last line.
            y0 += g.MeasureString(_titulo, _fuenteTitulo, CInt(anchoTexto)).Height
        End Using
        Using pincel As New SolidBrush(_colorSubTitulo)
            g.DrawString(_descripcion, _fuenteSubTitulo, pincel, New RectangleF(_margenX, y0, anchoTexto, 10000))
        End Using
        ' Restores the identity transform so that any drawing after this point is not rotated or
        ' shifted.
        g.ResetTransform()
    End Sub

    Private Function PincelFondo(ByVal rect As Rectangle) As Brush
        Dim color2 As Color = If(_backColor2.IsEmpty, BackColor, _backColor2)
        Select Case _gradientMode
            Case LinearGradientMode.Horizontal
                ' The gradient spans the same rectangle as the outline, so the two colours meet
                ' the band's opposite edges exactly.
                Return New LinearGradientBrush(rect, BackColor, color2, Drawing2D.LinearGradientMode.Horizontal)
            Case LinearGradientMode.Vertical
                Return New LinearGradientBrush(rect, BackColor, color2, Drawing2D.LinearGradientMode.Vertical)
            Case Else
                Return New SolidBrush(BackColor)
        End Select
    End Function

    Private Function CaminoContorno(ByVal rect As Rectangle) As GraphicsPath
        Dim camino As New GraphicsPath
        ' d is the corner diameter, clamped to the shorter side. With Curvature 10 on a 119x299
        ' rect, d is 20. With Curvature 100, d is 119, which makes the short ends full
        ' semicircles.
        Dim d As Integer = Math.Min(_curvature * 2, Math.Min(rect.Width, rect.Height))
        If d <= 0 Then
            camino.AddRectangle(rect)
        Else
            ' The arcs run clockwise from the top-left. GraphicsPath joins each arc to the next
            ' with a straight edge, and CloseFigure adds the last one.
            camino.AddArc(rect.X, rect.Y, d, d, 180, 90)
            camino.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
            camino.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
            camino.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
            camino.CloseFigure()
        End If
        ' Ownership passes to the caller; OnPaint disposes it through its Using block.
        Return camino
    End Function

End Class
