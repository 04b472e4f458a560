' Shows a clickable benefit tile: a panel filled with a highlight colour, a framed border, a title
' label across the top and an image centred below it. Once its window handle exists it builds a
' single PIMTooltip popup that takes its content from the Html name plus ".html" and uses the
' title label as its trigger. The tooltip then drives the tile: its changeToolTip event forces a
' repaint, so OnPaint can switch to the hover colour, and its setDimensions event asks the tile
' for the popup size.
Imports System.Drawing.Drawing2D
Imports BIMUtilidades
Imports BIMUtilidades.BIMUtilidades

Public Class PIMItemBeneficio
    Inherits Panel

    Private WithEvents Tooltip As PIMTooltip = Nothing
    Dim _tipo As TypeObject = TypeObject.Cubiertas
    Private WithEvents titulo As Label = Nothing
    Private _title As String = ""
    Dim _imagen As Image = Nothing
    Dim _html As String = Nothing
    Dim _altoTooltip As Integer = 300

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(value As String)
            _title = value
            ' The label is created in the constructor, so before that point the value is only
            ' stored and Actualizar copies it later.
            If Not titulo Is Nothing Then titulo.Text = value
            ' These setters force a redraw only in the designer, because at run time the tile's
            ' look changes only on paint and tooltip events.
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property
    Public Property Imagen() As Image
        Get
            Return _imagen
        End Get
        Set(value As Image)
            _imagen = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property
    Public Property Html() As String
        Get
            Return _html
        End Get
        Set(value As String)
            _html = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property
    Public Property Tipo() As TypeObject
        Get
            Return _tipo
        End Get
        Set(value As TypeObject)
            _tipo = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Read only when the tooltip raises setDimensions, as the popup height.
    ''' </summary>
    Public Property AltoTooltip() As Integer
        Get
            Return _altoTooltip
        End Get
        Set(value As Integer)
            _altoTooltip = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property
    Public Sub New()
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        ' The label must exist before HandleCreated, because the tooltip takes it as its trigger
        ' control.
        Me.Actualizar()
        Me.Cursor = Cursors.Help
    End Sub
    Private Sub PIMItemBeneficio_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        Try
            ' The Nothing check keeps a recreated handle from building a second tooltip.
            If Not Me.DesignMode AndAlso Tooltip Is Nothing Then
                Dim controlesDisparadores As New List(Of Control) From {titulo}
                ' Se inicializa después de crear el control, porque lo busca por Name en el formulario
                Tooltip = New PIMTooltip(Me, Html & ".html", "BENEFICIOS DE ESTA SOLUCIÓN: " & Title, _tipo, 200, controlesDisparadores, PIMTooltip.claseToolTip.popup, False, Me)
            End If
        Catch ex As Exception
            ' A failure here leaves Tooltip as Nothing, so the tile always paints in the normal
            ' colour.
            System.Diagnostics.Trace.TraceError(ex.ToString())
        End Try
    End Sub
    Private Sub Actualizar()
        If titulo Is Nothing Then
            Me.titulo = New Label
            Me.Controls.Add(titulo)
        End If
        With titulo
            .Location = New Point(2, 5)
            .Font = Font
            .AutoSize = False
            .Text = Title
            .TextAlign = ContentAlignment.TopCenter
            .Font = fuenteTextoBeneficio
            .ForeColor = Rojo
            .BackColor = Color.Transparent
            ' Pushes the label behind any other child controls.
            .SendToBack()
        End With
        Me.BackColor = Beneficio
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Me.SuspendLayout()
        SuspendLayout()
        MyBase.OnPaintBackground(e)
        Try
            e.Graphics.SmoothingMode = SmoothingMode.Default
            Dim rc = Me.DisplayRectangle
            Dim color = Beneficio
            ' The tooltip tracks the hover state; its changeToolTip event calls Invalidate so this
            ' colour is picked up.
            If Tooltip IsNot Nothing AndAlso Tooltip.mouseOverCtl Then color = BeneficioOver
            Dim b As New SolidBrush(color)
            e.Graphics.FillRectangle(b, rc)
            b.Dispose()
            ' The border is drawn one pixel inside the fill, so a 100x80 tile gets a frame at
            ' (1,1) of 98x78.
            rc.Inflate(-1, -1)
            Dim p As New Pen(Gris)
            e.Graphics.DrawRectangle(p, rc)
            p.Dispose()
            ' Centres the image across the tile at a fixed 42 pixels from the top, so a 120 wide
            ' tile with a 40 wide image draws it at x=40.
            e.Graphics.DrawImage(_imagen, New Point(CInt((Me.Width - _imagen.Width) / 2), 42))
        Catch ex As Exception

        End Try
        Me.ResumeLayout(False)
        ResumeLayout(False)
    End Sub


    Private Sub PIMItemBeneficio_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The label spans the whole panel, so TopCenter alignment centres the title across the
        ' tile's width.
        titulo.Size = Size
    End Sub
    Private Sub Tooltip_changeToolTip(visible As Boolean) Handles Tooltip.changeToolTip
        Me.Invalidate()
    End Sub
    Private Sub Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As AnchorStyles, ByRef FlyContent As String) Handles Tooltip.setDimensions
        ' The popup takes the parent's width and AltoTooltip as its height, and the other ByRef
        ' values are left unchanged.
        ancho = Me.Parent.Width
        alto = _altoTooltip
    End Sub
End Class
