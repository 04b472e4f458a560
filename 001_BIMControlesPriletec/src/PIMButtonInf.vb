' Draws a white button with a red outline and a centred title label. Because the label covers
' nearly the whole panel, hover feedback and clicks are taken from the label. Hovering swaps the
' background to a soft grey and back to white on leave. A click is re-raised as this control's
' Click with the button as sender. The label is laid out at construction and again on each size
' change.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
''' <summary>
''' DefaultEvent makes the designer wire up Click when the control is double-clicked.
''' </summary>
<DefaultEvent("Click")>
Public Class PIMButtonInf
    Inherits Panel

    Private WithEvents titulo As Label = Nothing


    Public Event Click(sender As Object, e As EventArgs)

    Private _title As String = ""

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

        BackColor = Color.White
        Cursor = Cursors.Hand

        If titulo Is Nothing Then
            titulo = New System.Windows.Forms.Label()
            Controls.Add(titulo)
        End If

        Actualizar()

    End Sub

    Private Sub Actualizar()

        With titulo
            .Location = New Point(2, 2)
            .Width = Width - 4
            ' Inset 2 pixels on every side so the red outline is not covered: a 100x30 button gets
            ' a 96x26 label. ForeColor is copied only here, so a later change shows after the next
            ' resize.
            .Height = Height - 4
            .TextAlign = ContentAlignment.MiddleCenter

            .Font = Me.Font
            .Text = Title
            .Font = BIMUtilidades.fuenteBotonInf

            .ForeColor = Me.ForeColor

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
            r.Width -= 1
            r.Height -= 1


            Dim drawing As New Pen(BIMUtilidades.Rojo)
            e.Graphics.DrawRectangle(drawing, r)
            drawing.Dispose()

            ' Title's setter repaints only in design mode, so the label text is refreshed here on
            ' each paint.
            titulo.Text = Title


        Catch ex As Exception

        End Try

        ResumeLayout(False)
        ResumeLayout(False)
    End Sub


    Private Sub PIMButton_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Actualizar()
    End Sub


    Private Sub titulo_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles titulo.MouseMove
        Me.BackColor = BIMUtilidades.grisSuave
    End Sub

    Private Sub titulo_MouseLeave(sender As Object, e As System.EventArgs) Handles titulo.MouseLeave
        Me.BackColor = Color.White
    End Sub

    Private Sub titulo_Click(sender As Object, e As System.EventArgs) Handles titulo.Click


        ' Re-raised with Me as sender, so handlers see the button rather than the inner label.
        RaiseEvent Click(Me, e)


    End Sub


End Class
