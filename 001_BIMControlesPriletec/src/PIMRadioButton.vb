''' <summary>
''' Shows a radio button as a flat, borderless button whose check image, colour and font follow its
''' state. Inicializo sets the fixed look once the window handle exists. Actualizar picks the small
''' or normal font and the on or off image and colour from Checked and Small, and it runs again on
''' every CheckedChanged. Setting Small alone only repaints in the designer, so a new size shows at
''' the next check change or handle creation.
''' </summary>
Public Class PIMRadioButton
    Inherits RadioButton

    Private _small As Boolean

    Public Property Small As Boolean
        Get
            Return _small
        End Get
        Set(value As Boolean)
            _small = value

            If (Me.DesignMode) Then
                Me.Invalidate()
            End If
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        _small = False

    End Sub

    ''' <summary>
    ''' Styling waits for HandleCreated, so settings made in the designer before that are
    ''' overwritten here.
    ''' </summary>
    Private Sub PIMRadioButton_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        Inicializo()
    End Sub

    Private Sub Inicializo()
        Try
            Me.TextImageRelation = Windows.Forms.TextImageRelation.ImageBeforeText

            Me.Appearance = Windows.Forms.Appearance.Button
            Me.FlatStyle = Windows.Forms.FlatStyle.Flat

            With Me.FlatAppearance

                .BorderSize = 0
                .MouseDownBackColor = Color.Transparent
                .MouseOverBackColor = Color.Transparent
                .CheckedBackColor = Color.Transparent

            End With

            Me.Margin = New Padding(0)
            Me.Padding = New Padding(0)

            Me.Cursor = Cursors.Hand

            ' Temporary image; Actualizar below replaces it with the one matching Checked and
            ' Small.
            Me.Image = My.Resources.CheckOff
            Me.BackColor = Color.Transparent


            ' Kept in its own Try so a font failure still lets Actualizar run.
            Try
                Me.Font = BIMUtilidades.fuenteTexto
            Catch ex As Exception
            End Try

            Actualizar()
        Catch ex As Exception


        End Try
    End Sub

    Private Sub Actualizar()

        If (_small) Then
            Me.Font = BIMUtilidades.fuenteTextoPequeño
        Else
            Me.Font = BIMUtilidades.fuenteTexto
        End If

        If (Me.Checked) Then
            Me.ForeColor = BIMUtilidades.Rojo
            If _small Then
                Me.Image = My.Resources.CheckOnSmall
            Else
                Me.Image = My.Resources.CheckOn
            End If

        Else
            Me.ForeColor = BIMUtilidades.Gris
            If _small Then
                Me.Image = My.Resources.CheckOffSmall

            Else
                Me.Image = My.Resources.CheckOff
            End If
        End If

    End Sub

    Private Sub PIMRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles Me.CheckedChanged
        Actualizar()
    End Sub


End Class
