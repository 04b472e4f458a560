Imports System.ComponentModel

''' <summary>
''' Barra de título de los formularios sin borde: pinta el icono y el título, mueve el
''' formulario al arrastrarla y lleva los botones de cerrar, minimizar y maximizar.
''' </summary>
Public Class BarraSup
    Inherits Control

    Private _icono As Image = Nothing
    Private _titulo As String = ""
    Private _tituloAuto As Boolean = False
    ''' <summary>
    ''' Tracked only for the automatic title and kept in step with Parent. The buttons and the drag
    ''' use FindForm instead, which also finds the form when the bar is nested inside another
    ''' container.
    ''' </summary>
    Private _formulario As Form = Nothing
    ''' <summary>
    ''' The offset of the cursor from the form's top-left corner, in screen coordinates, taken at
    ''' mouse down.
    ''' </summary>
    Private _arrastre As Point
    Private _arrastrando As Boolean = False

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach the Click handlers.
    ''' </summary>
    Private WithEvents BtnCerrar As New Button
    Private WithEvents BtnMax As New Button
    Private WithEvents BtnMin As New Button

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.FromArgb(26, 39, 50)
        ForeColor = Color.White
        Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Size = New Size(300, 28)

        ' Añadidos en este orden, el de cerrar queda en el extremo derecho.
        For Each boton As Button In {BtnMin, BtnMax, BtnCerrar}
            With boton
                .Dock = DockStyle.Right
                .Width = 28
                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.BorderSize = 0
                ' A transparent background lets the bar's own colour show through the flat
                ' buttons.
                .BackColor = Color.Transparent
                ' Keeps keyboard focus off the buttons when the user presses Tab.
                .TabStop = False
            End With
            ' The buttons have no Text; PintarBoton draws their glyphs.
            AddHandler boton.Paint, AddressOf PintarBoton
            Controls.Add(boton)
        Next
        ' By default only the close button is shown.
        BtnMax.Visible = False
        BtnMin.Visible = False
    End Sub

    ''' <summary>
    ''' Designer constructor: registering in the container ties the bar's disposal to the form's
    ''' components.
    ''' </summary>
    Public Sub New(ByVal container As IContainer)
        Me.New()
        container.Add(Me)
    End Sub

#Region "Propiedades"
    Property Icono() As Image
        Get
            Return _icono
        End Get
        Set(ByVal value As Image)
            _icono = value
            Invalidate()
        End Set
    End Property

    Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Con True y sin Titulo, la barra muestra el Text de su formulario.
    ''' </summary>
    Property TituloAuto() As Boolean
        Get
            Return _tituloAuto
        End Get
        Set(ByVal value As Boolean)
            _tituloAuto = value
            Invalidate()
        End Set
    End Property

    Property ShowBotonMax() As Boolean
        Get
            ' Control.Visible reads False while the bar itself is not shown, so this can return
            ' False even after it was set to True.
            Return BtnMax.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnMax.Visible = value
        End Set
    End Property

    Property ShowBotonMin() As Boolean
        Get
            Return BtnMin.Visible
        End Get
        Set(ByVal value As Boolean)
            BtnMin.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Sin botón de almacén en esta barra: solo se guarda el valor.
    ''' </summary>
    Property ShowBotonAlmacen() As Boolean = False

    ''' <summary>
    ''' Sin botón de imprimir en esta barra: solo se guarda el valor.
    ''' </summary>
    Property ShowBotonImprimir() As Boolean = False
#End Region

    Private ReadOnly Property TextoMostrado() As String
        Get
            ' A non-empty Titulo always wins. The form's Text is used only when TituloAuto is on
            ' and the bar sits directly on a Form.
            If _tituloAuto AndAlso String.IsNullOrEmpty(_titulo) AndAlso _formulario IsNot Nothing Then
                Return _formulario.Text
            End If
            Return _titulo
        End Get
    End Property

    Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
        MyBase.OnParentChanged(e)
        ' Detaches from the previous form so that form's title changes stop repainting this bar.
        If _formulario IsNot Nothing Then RemoveHandler _formulario.TextChanged, AddressOf FormularioTextChanged
        ' A parent that is not a Form yields Nothing, and the bar then shows only Titulo.
        _formulario = TryCast(Parent, Form)
        If _formulario IsNot Nothing Then AddHandler _formulario.TextChanged, AddressOf FormularioTextChanged
        Invalidate()
    End Sub

    Private Sub FormularioTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim x As Integer = 6
        If _icono IsNot Nothing Then
            ' The icon is a square inset 4 px top and bottom. With Height 28 it is 20x20 at (6,
            ' 4), and the text starts at x = 32.
            Dim lado As Integer = Math.Max(Height - 8, 1)
            e.Graphics.DrawImage(_icono, New Rectangle(x, 4, lado, lado))
            x += lado + 6
        End If
        ' Space for three 28 px buttons is always reserved, even when they are hidden. Width 300
        ' with no icon leaves 300 - 6 - 84 = 210 px for the title.
        Dim zona As New Rectangle(x, 0, Math.Max(Width - x - 3 * 28, 0), Height)
        TextRenderer.DrawText(e.Graphics, TextoMostrado, Font, zona, ForeColor,
                              TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or
                              TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
    End Sub

    Private Sub PintarBoton(ByVal sender As Object, ByVal e As PaintEventArgs)
        ' sender is the button being painted; the glyph is drawn around its centre.
        Dim r As Rectangle = CType(sender, Control).ClientRectangle
        Dim c As New Point(r.Width \ 2, r.Height \ 2)
        Using lapiz As New Pen(ForeColor, 2)
            If sender Is BtnCerrar Then
                e.Graphics.DrawLine(lapiz, c.X - 5, c.Y - 5, c.X + 5, c.Y + 5)
                e.Graphics.DrawLine(lapiz, c.X - 5, c.Y + 5, c.X + 5, c.Y - 5)
            ElseIf sender Is BtnMax Then
                e.Graphics.DrawRectangle(lapiz, c.X - 5, c.Y - 5, 10, 10)
            Else
                ' The minimize glyph is a single line, 4 px below the centre.
                e.Graphics.DrawLine(lapiz, c.X - 5, c.Y + 4, c.X + 5, c.Y + 4)
            End If
        End Using
    End Sub

#Region "Botones y arrastre"
    Private Sub BtnCerrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCerrar.Click
        Dim frm As Form = FindForm()
        ' Closing raises FormClosing, so a BarraSuperior attached to the form saves the position
        ' at this point.
        If frm IsNot Nothing Then frm.Close()
    End Sub

    Private Sub BtnMax_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMax.Click
        Dim frm As Form = FindForm()
        If frm Is Nothing Then Return
        frm.WindowState = If(frm.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
    End Sub

    Private Sub BtnMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMin.Click
        Dim frm As Form = FindForm()
        If frm IsNot Nothing Then frm.WindowState = FormWindowState.Minimized
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Dim frm As Form = FindForm()
        ' Dragging starts only in the Normal state, so a maximized or minimized form is not moved.
        If e.Button = MouseButtons.Left AndAlso frm IsNot Nothing AndAlso frm.WindowState = FormWindowState.Normal Then
            _arrastrando = True
            ' Screen coordinates are used instead of e.Location, because e.Location shifts as the
            ' form moves under the cursor.
            _arrastre = New Point(Cursor.Position.X - frm.Left, Cursor.Position.Y - frm.Top)
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If _arrastrando Then
            Dim frm As Form = FindForm()
            ' Example: a press at (500, 300) with the form at (400, 250) stores (100, 50). When
            ' the cursor reaches (520, 310), the form moves to (420, 260).
            If frm IsNot Nothing Then frm.Location = New Point(Cursor.Position.X - _arrastre.X, Cursor.Position.Y - _arrastre.Y)
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' The control captures the mouse on button down, so this MouseUp arrives even if the
        ' cursor is released outside the bar.
        _arrastrando = False
    End Sub
#End Region

End Class
