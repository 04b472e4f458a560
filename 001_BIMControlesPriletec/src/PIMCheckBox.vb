' Turns a CheckBox into a flat, borderless button that shows a tick image before its text. The
' image and text colour follow Checked, with Small choosing between the regular and small images.
' Setup waits for HandleCreated, and CheckedChanged calls Actualizar so the picture keeps up with
' each state change. Small is read only inside Actualizar, so changing it takes effect at the next
' check change or handle creation.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public Class PIMCheckBox
    Inherits CheckBox

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Setup runs when the window handle exists rather than in the constructor, and it runs again
    ''' if the handle is recreated.
    ''' </summary>
    Private Sub PIMRadioButton_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        Inicializo()
    End Sub

#Region "PROPIEDADES"
    Private Sub Inicializo()
        Try
            Me.TextImageRelation = TextImageRelation.ImageBeforeText
            Me.Appearance = Appearance.Button

            Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            With Me.FlatAppearance
                ' A zero border and white colours for every state keep the flat button from
                ' showing a frame or a hover highlight.
                .BorderSize = 0
                .MouseDownBackColor = Color.White
                .MouseOverBackColor = Color.White
                .CheckedBackColor = Color.White
            End With

            Me.Margin = New Padding(0)
            Me.Padding = New Padding(0)
            Me.Cursor = Cursors.Hand


            ' This image is only a starting value; Actualizar replaces it at once based on Checked
            ' and Small.
            Me.Image = My.Resources.CheckOff

            Me.BackColor = System.Drawing.Color.Transparent

            Actualizar()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Actualizar()
        ' There are four outcomes: checked plus small gives CheckOnSmall, checked alone gives
        ' CheckOn, unchecked plus small gives CheckOffSmall, and unchecked alone gives CheckOff.
        If Me.Checked Then
            Me.ForeColor = Rojo

            If _small Then
                Me.Image = My.Resources.CheckOnSmall
            Else
                Me.Image = My.Resources.CheckOn
            End If
        Else
            Me.ForeColor = Gris
            If _small Then
                Me.Image = My.Resources.CheckOffSmall
            Else
                Me.Image = My.Resources.CheckOff
            End If
        End If
    End Sub

    Private _small As Boolean = False
    Property Small As Boolean
        Set(ByVal value As Boolean)
            _small = value
            If DesignMode Then Invalidate()
        End Set
        Get
            Return _small
        End Get
    End Property
#End Region

#Region "EVENTOS"
    Private Sub PIMRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles Me.CheckedChanged
        Actualizar()
    End Sub
#End Region

End Class
