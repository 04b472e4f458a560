' Implements a flat clickable button as a Panel that hosts one Label showing Title. The
' constructor creates the label, and Actualizar sizes it to the panel minus a 2-pixel margin, both
' at construction and after each resize. OnPaint draws a one-pixel border in that margin and
' copies Title into the label. Mouse moves and clicks land on the label, so its hover events
' recolour the panel and its clicks are re-raised as the panel's own Click event.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' DefaultEvent makes the designer create a Click handler when the control is double-clicked.
''' </summary>
<DefaultEvent("Click")> _
Public Class PIMButton
    Inherits Panel

#Region "CONSTRUCTOR"
    Public Sub New()
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.BackColor = grisClaro
        Me.Cursor = Cursors.Hand

        ' Field initializers have already run, so titulo is still Nothing here and exactly one
        ' label is created.
        If titulo Is Nothing Then
            titulo = New Label
            Me.Controls.Add(titulo)
        End If
        Actualizar()
    End Sub

    Private Sub Actualizar()
        With titulo
            .Location = New Point(2, 2)
            ' A 100x30 panel gives a 96x26 label at (2,2), leaving a 2-pixel band around it where
            ' the painted border stays visible.
            .Width = Me.Width - 4
            .Height = Me.Height - 4
            .TextAlign = ContentAlignment.MiddleCenter
            .Font = Me.Font
            .Text = Title

            .Font = fuenteBoton
            .ForeColor = Gris
            .BorderStyle = BorderStyle.None
        End With
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Me.SuspendLayout()
        SuspendLayout()
        ' Only the base background is painted; the label draws its own text on top.
        MyBase.OnPaintBackground(e)

        Try
            e.Graphics.SmoothingMode = SmoothingMode.Default
            Dim rec As Rectangle = Me.DisplayRectangle
            ' DrawRectangle includes the far edges, so without shrinking, a 100x30 rectangle would
            ' put its right and bottom lines at x=100 and y=30, outside the client area.
            rec.Width -= 1
            rec.Height -= 1

            Dim pen As New Pen(Negro)
            e.Graphics.DrawRectangle(pen, rec)
            pen.Dispose()

            ' Title reaches the label here, so a runtime change to Title appears only on the next
            ' repaint.
            titulo.Text = Title
        Catch ex As Exception

        End Try
        Me.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Private Sub PIMButton_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Actualizar()
    End Sub

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach to the label's events.
    ''' </summary>
    Private WithEvents titulo As Label = Nothing

#End Region

#Region "PROPIEDADES"
    Private _title As String = ""
    Property Title As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            If DesignMode Then Invalidate()
        End Set
    End Property

#End Region

#Region "EVENTOS"
    Private Sub titulo_MouseMove(sender As Object, e As MouseEventArgs) Handles titulo.MouseMove
        ' Hover is tracked on the label because it covers everything except the border.
        Me.BackColor = RojoClaro
    End Sub
    Private Sub titulo_MouseLeave(sender As Object, e As EventArgs) Handles titulo.MouseLeave
        Me.BackColor = grisClaro
    End Sub
    ''' <summary>
    ''' The panel itself is passed as sender, so subscribers never see the inner label.
    ''' </summary>
    Event Click(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub titulo_Click(sender As Object, e As EventArgs) Handles titulo.Click
        RaiseEvent Click(Me, e)
    End Sub

#End Region

End Class
