' Draws a boxed action button: a grey filled rectangle with a black outline, an optional image
' near the top, and a child label holding the title along the bottom. The label covers most of the
' panel, so hover and click arrive through the label's events. Hovering raises getFamily with the
' family passed ByRef, which lets a handler supply it. A click turns Tipo into an action string,
' or Nothing when no family is set, and raises Click. Actualizar lays the label out at
' construction and on every size change.
Imports System.Drawing.Drawing2D

Public Class PIMButtonAction
    Inherits Panel

    ''' <summary>
    ''' Sits on top of the panel, so the mouse handlers below listen to this label rather than to
    ''' the panel itself.
    ''' </summary>
    Private WithEvents titulo As Label = Nothing
    Private actionToExecute As String = Nothing

    Public Event Click(sender As PIMButtonAction, e As EventArgs, _actionToExecute As String)
    Public Event getFamily(sender As PIMButtonAction, ByRef _family As String)

    Private _title As String = ""
    Private _imagen As System.Drawing.Image = Nothing
    Private _tipo As typeAction = typeAction.dibujar
    Private _family As String = Nothing

    Public Enum typeAction
        dibujar = 1
        sustituirAuto = 2
        sustituirManual = 3
    End Enum

    Public Property Family() As String
        Get
            Return _family
        End Get
        Set(ByVal value As String)
            _family = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property

    Public Property Tipo() As typeAction
        Get
            Return _tipo
        End Get
        Set(ByVal value As typeAction)
            _tipo = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property

    Public Property Imagen() As Image
        Get
            Return _imagen
        End Get
        Set(ByVal value As Image)
            _imagen = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property


    Public Sub New()

        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        BackColor = BIMUtilidades.grisClaro
        Cursor = Cursors.Hand

        If titulo Is Nothing Then
            titulo = New System.Windows.Forms.Label()
            Controls.Add(titulo)
        End If

        Actualizar()
    End Sub

    Private Sub Actualizar()

        With titulo
            ' With a 100x60 panel the label is 96x52 at (2,2), leaving 2 pixels at the sides and 6
            ' at the bottom so the outline drawn in OnPaint stays visible.
            .Location = New Point(2, 2)
            .Width = Width - 4
            .Height = Height - 8
            .TextAlign = ContentAlignment.BottomCenter

            .Font = Me.Font
            .Text = Title
            .Font = BIMUtilidades.fuenteBoton
            .BackColor = Color.Transparent
            .ForeColor = BIMUtilidades.grisClaro
            .BorderStyle = BorderStyle.None

        End With

    End Sub


    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        SuspendLayout()
        SuspendLayout()
        MyBase.OnPaintBackground(e)

        Try
            e.Graphics.SmoothingMode = SmoothingMode.Default

            Dim r As Rectangle = DisplayRectangle
            ' Shrinking by one keeps the outline's right and bottom edges inside the client area,
            ' since DrawRectangle covers width+1 by height+1 pixels.
            r.Width -= 1
            r.Height -= 1

            Dim bg As New SolidBrush(BIMUtilidades.grisBotonAction)
            e.Graphics.FillRectangle(bg, r)
            bg.Dispose()

            Dim drawing As New Pen(BIMUtilidades.Negro)
            e.Graphics.DrawRectangle(drawing, r)
            drawing.Dispose()

            ' Title's setter repaints only in design mode, so at run time the label text catches
            ' up here on the next paint.
            titulo.Text = Title

            If Not _imagen Is Nothing Then

                Dim rImagen As Drawing.Rectangle = DisplayRectangle()

                Dim ImagenAltura As Single = _imagen.Width
                Dim ImagenAnchura As Single = _imagen.Height

                ' Centred horizontally by the image's width and placed 7 pixels from the top: a
                ' 32-pixel-wide image in a 100-pixel panel lands at x=34, behind the transparent
                ' label.
                e.Graphics.DrawImage(_imagen, ((rImagen.Width - ImagenAltura) / 2), 7)

            End If

        Catch ex As Exception

        End Try

        ResumeLayout(False)
        ResumeLayout(False)
    End Sub


    Private Sub PIMButton_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Actualizar()
    End Sub


    Private Sub titulo_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles titulo.MouseMove
        Me.BackColor = BIMUtilidades.RojoClaro
        ' Fires on every mouse move over the label; a handler that assigns the ByRef argument sets
        ' the family that the next click checks.
        RaiseEvent getFamily(Me, _family)
    End Sub

    Private Sub titulo_MouseLeave(sender As Object, e As System.EventArgs) Handles titulo.MouseLeave
        Me.BackColor = BIMUtilidades.grisClaro
    End Sub

    Private Sub titulo_Click(sender As Object, e As System.EventArgs) Handles titulo.Click

        ' Only dibujar and sustituirManual set an action. Otherwise Nothing is passed on.
        actionToExecute = Nothing
        ' Without a family the event still fires, with Nothing as the action, whatever Tipo is.
        If Not _family Is Nothing Then
            Select Case Tipo
                Case Is = typeAction.dibujar
                    actionToExecute = "CREATE"
                Case Is = typeAction.sustituirManual
                    actionToExecute = "CHANGE"
            End Select


        End If

        RaiseEvent Click(Me, e, actionToExecute)
    End Sub

    'CAMBIAR TEXTO DEL BOTÓN
    Public Sub SetText(text As String)
        ' Unlike the Title setter, this pushes the text to the label at once instead of waiting
        ' for a repaint.
        _title = text
        titulo.Text = _title
    End Sub


End Class
