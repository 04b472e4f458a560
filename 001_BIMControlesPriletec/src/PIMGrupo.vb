' A panel that draws a titled group frame with a filled title bar, an optional right-aligned
' subtitle in that bar and, when selectable, a radio or check icon whose state enables or disables
' the child controls. Actualizar builds the title label, subtitle label and icon once, in the
' constructor. After that, updateSizeSubTitle re-syncs their layout, the icon image and the
' children's Enabled state whenever selection, checked state or size changes. Left clicks in the
' top 22 pixels, or any click on the icon, go through CambioCheck, which updates the checked flag
' and raises checkedChange. Collapsing shrinks the panel to the title-bar height, and expanding
' restores the stored height.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Imports System.Drawing.Drawing2D
Imports BIMUtilidades

Public Class PIMGrupo
    Inherits Panel
    ''' <summary>
    ''' Raised only from CambioCheck, so it fires on user clicks and not when Checked is set from
    ''' code; the second argument is the new Boolean value boxed as Object.
    ''' </summary>
    Event checkedChange(ByVal sender As Object, ByVal [check] As Object)
    ''' <summary>
    ''' Picks the icon pair and the click behaviour: with radioButton a click can only set the check
    ''' to true, while CheckBox toggles it.
    ''' </summary>
    Public Enum typeCheck
        radioButton = 0
        CheckBox = 1
    End Enum
    ''' <summary>
    ''' Height in pixels shared by the painted title band, the clickable area and the collapsed
    ''' height.
    ''' </summary>
    Const AlturaTitulo As Integer = 22
    Private WithEvents titulo As Label = Nothing
    Private WithEvents subtitulo As Label = Nothing
    Private WithEvents iconSelect As PictureBox = Nothing

    Private _selectable As Boolean = False
    Private _checked As Boolean = False
    Private _title As String = ""
    Private _subTitle As String = ""
    ''' <summary>
    ''' Expanding restores the height recorded at handle creation or on collapsing. Until then this
    ''' value is 0.
    ''' </summary>
    Private _extendedHeight As Integer = 0
    Private _collapsed As Boolean = False
    Private _collapsable As Boolean = False
    Private _icon As Image = Nothing
    Private _tipocheck As typeCheck = typeCheck.radioButton

    ''' <summary>
    ''' The setter only stores the value; the icon image follows on the next updateSizeSubTitle
    ''' call, for example on the next click, resize or Checked/Selectable change.
    ''' </summary>
    Public Property TipoCheck() As typeCheck
        Get
            Return _tipocheck
        End Get
        Set(ByVal Value As typeCheck)
            _tipocheck = Value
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
            ' Actualizar also copies _title into the label when it builds it, so values set before
            ' or after construction both reach the label.
            If titulo IsNot Nothing Then
                titulo.Text = value
            End If

            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    Public Property SubTitle() As String
        Get
            Return _subTitle
        End Get
        Set(ByVal value As String)
            _subTitle = value
            If subtitulo IsNot Nothing Then
                subtitulo.Text = value
            End If

            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    Public Property Selectable() As Boolean
        Get
            Return _selectable
        End Get
        Set(ByVal Value As Boolean)
            _selectable = Value
            ' Applies the change at once: icon visibility, title offset and, when selectable, the
            ' children's Enabled state, so turning this on while unchecked disables the children.
            updateSizeSubTitle()
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal Value As Boolean)
            _checked = Value
            ' Setting the value from code refreshes the icon and children but raises no
            ' checkedChange.
            updateSizeSubTitle()
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    Public Property Collapsed() As Boolean
        Get
            Return _collapsed
        End Get
        Set(ByVal Value As Boolean)
            _collapsed = Value
            ' Applies the height change immediately; HandleCreated applies it again for a value
            ' set before the handle exists.
            setCollapsed()
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Only the hover cursor reads this flag; title-bar clicks change the check state, not the
    ''' collapsed state.
    ''' </summary>
    Public Property Collapsable() As Boolean
        Get
            Return _collapsable
        End Get
        Set(ByVal Value As Boolean)
            _collapsable = Value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    Public Property Icon As Image
        Get
            Return _icon
        End Get
        Set(value As Image)
            _icon = value
            If Me.DesignMode Then
                Me.Invalidate()
            End If
        End Set
    End Property
    Sub New()
        ' ResizeRedraw repaints the frame on every resize; double buffering with all painting in
        ' WM_PAINT keeps the background and frame drawn in one pass without flicker.
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        ' The child controls are created here so that property setters run later, such as designer
        ' initialisation, already find them.
        Actualizar()
    End Sub
    ''' <summary>
    ''' Runs on every handle creation. Each run records the current height as the expanded height,
    ''' or collapses the group when Collapsed is set.
    ''' </summary>
    Private Sub PIMGrupo_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        Try
            If _collapsed Then
                setCollapsed()
            Else
                _extendedHeight = Me.Height
            End If
            ' Removing before adding leaves exactly one subscription on the panel and on each
            ' label, even when the handle is recreated and this handler runs again.
            RemoveHandler MyBase.MouseDown, AddressOf Title_Click
            AddHandler MyBase.MouseDown, AddressOf Title_Click

            RemoveHandler titulo.MouseDown, AddressOf Title_Click
            AddHandler titulo.MouseDown, AddressOf Title_Click
            RemoveHandler subtitulo.MouseDown, AddressOf Title_Click
            AddHandler subtitulo.MouseDown, AddressOf Title_Click

            updateSizeSubTitle()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Actualizar()
        Try
            ' The children are created once; later calls only reapply position, font and colours.
            If titulo Is Nothing Then
                titulo = New Label
                Me.Controls.Add(titulo)
                subtitulo = New Label
                Me.Controls.Add(subtitulo)
                iconSelect = New PictureBox
                Me.Controls.Add(iconSelect)
            End If

            With titulo
                .Location = New Point(5, 2)
                .Font = Me.Font
                .AutoSize = True
                .Text = Title
                .Font = fuenteGrupo
                .ForeColor = Blanco
                .BackColor = Color.Transparent
                .SendToBack()

            End With

            With subtitulo
                .Location = New Point(0, 0)
                .Padding = New Padding(0, 0, 5, 0)
                .TextAlign = System.Drawing.ContentAlignment.MiddleRight
                ' A zero height keeps the subtitle invisible until updateSizeSubTitle finds
                ' non-empty subtitle text and gives it the bar height and panel width.
                .Height = 0
                .Width = Me.Width
                .Text = SubTitle
                .Font = fuenteSubGrupo
                .ForeColor = Blanco
                .BackColor = Color.Transparent
                .SendToBack()

            End With

            With iconSelect
                .Width = 16
                .Height = 16
                .BackColor = Color.Transparent
                .Location = New Point(5, 5)
                ' Keeps the 16-pixel icon at (5,5) above the labels, which were sent to the back.
                .BringToFront()

            End With
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Wired to the panel and both labels; e.Location is relative to the sender, and only left
    ''' clicks inside the top 22-pixel band count. For example, a panel click at (50,10) toggles,
    ''' while one at (50,30) is ignored.
    ''' </summary>
    Private Sub Title_Click(sender As Object, e As MouseEventArgs)
        Try

            Dim rect As Rectangle = Me.ClientRectangle
            rect.Height = AlturaTitulo
            If e.Button = Windows.Forms.MouseButtons.Left AndAlso rect.Contains(e.Location) Then
                CambioCheck()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Example: a 150-pixel panel collapses to 22 and stores 150. Collapsing again sees height 22
    ''' and keeps 150, and expanding restores 150. While nothing has been stored (0), expanding
    ''' leaves the height unchanged.
    ''' </summary>
    Public Sub setCollapsed()
        Try
            If Collapsed Then
                If Me.Height <> AlturaTitulo Then
                    _extendedHeight = Me.Height
                End If
                Me.Height = AlturaTitulo
            ElseIf _extendedHeight > 0 Then
                Me.Height = _extendedHeight

            End If
        Catch ex As Exception

        End Try

    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Me.SuspendLayout()

        MyBase.SuspendLayout()

        MyBase.OnPaintBackground(e)
        Try
            ' Colour priority: disabled gives light grey over everything, otherwise
            ' selectable-and-unchecked gives grey, otherwise red.
            Dim arccolor As Color = Rojo
            If _selectable And (Not _checked) Then
                arccolor = Gris
            End If
            If Not Me.Enabled Then
                arccolor = grisClaro
            End If
            e.Graphics.SmoothingMode = SmoothingMode.Default

            Dim rect As Rectangle = Me.DisplayRectangle
            ' Shrinking by one pixel keeps the one-pixel pen inside the client area.
            rect.Inflate(-1, -1)
            Dim pen As New Pen(arccolor)
            e.Graphics.DrawRectangle(pen, rect)
            pen.Dispose()

            ' Dibuja Titulo
            If _title <> "" Then
                ' Dibujo el Titulo
                Dim brush As New SolidBrush(arccolor)
                ' Reuses the inset rectangle, so the band starts at (1,1) and is 22 pixels high;
                ' it is filled only when a title is set.
                rect.Height = AlturaTitulo
                e.Graphics.FillRectangle(brush, rect)
                brush.Dispose()
            End If

        Catch ex As Exception

        End Try

        MyBase.ResumeLayout(False)

        Me.ResumeLayout(False)
    End Sub
    Private Sub updateSizeSubTitle()
        Try
            ' With an empty subtitle the label keeps its current size, normally zero height.
            If _subTitle <> "" Then
                With subtitulo
                    .Width = Me.Width
                    .Height = AlturaTitulo
                End With

            End If
            iconSelect.Visible = _selectable
            If _selectable Then
                ' Moves the title right to x=21 to clear the 16-pixel icon drawn at x=5.
                titulo.Location = New Point(21, 2)

                If _checked Then
                    ' Any type other than radioButton uses the check-box images.
                    Select Case _tipocheck
                        Case typeCheck.radioButton
                            iconSelect.Image = My.Resources.radioButton_on

                        Case Else

                            iconSelect.Image = My.Resources.checkButton_on
                    End Select
                Else
                    Select Case _tipocheck
                        Case typeCheck.radioButton
                            iconSelect.Image = My.Resources.radioButton_off

                        Case Else
                            iconSelect.Image = My.Resources.checkButton_off
                    End Select
                End If

                Dim ctrl_Grup As Control
                ' Only direct children are visited. The subtitle label is not excluded, so it
                ' follows the checked state too. When the group is not selectable, the children's
                ' Enabled values are left as they were.
                For Each ctrl_Grup In Me.Controls
                    ' Los grupos anidados, el icono y el título no se cambian.
                    If Not ctrl_Grup Is iconSelect AndAlso
                        Not ctrl_Grup Is titulo AndAlso
                        Not (TypeOf ctrl_Grup Is PIMGrupo) Then
                        ctrl_Grup.Enabled = _checked

                    End If

                Next
            Else
                titulo.Location = New Point(5, 2)
            End If

            ' Repaints so the frame and band colour follow the new checked state.
            Invalidate()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The cursor is only ever set to the hand here, never reset, so it stays after the first
    ''' hover.
    ''' </summary>
    Private Sub myMouseHover(sender As Object, e As EventArgs) Handles MyBase.MouseHover, titulo.MouseHover, subtitulo.MouseHover
        If Collapsable Then
            Me.Cursor = Cursors.Hand
        End If
    End Sub

    Private Sub PIMGrupo_ClientSizeChanged(sender As Object, e As EventArgs) Handles MyBase.ClientSizeChanged
        Try
            ' Keeps the subtitle's width equal to the panel's width after a resize.
            updateSizeSubTitle()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub iconSelect_MouseDown(sender As Object, e As MouseEventArgs) Handles iconSelect.MouseDown
        ' Unlike the title bar, the icon reacts to any mouse button.
        CambioCheck()

    End Sub
    ''' <summary>
    ''' For radioButton a click on an already checked group still raises checkedChange with True;
    ''' nothing here clears other groups.
    ''' </summary>
    Private Sub CambioCheck()
        If _tipocheck = typeCheck.radioButton Then
            _checked = True
        Else
            _checked = Not _checked

        End If
        updateSizeSubTitle()
        RaiseEvent checkedChange(Me, _checked)
    End Sub

    Private Sub iconSelect_MouseHover(sender As Object, e As EventArgs) Handles iconSelect.MouseHover
        iconSelect.Cursor = Cursors.Hand
    End Sub

    Private Sub PIMGrupo_EnabledChanged(sender As Object, e As EventArgs) Handles MyBase.EnabledChanged
        ' When the panel is disabled, the title label's Enabled is set to true.
        If Not Me.Enabled Then
            Dim ctrl_Grup As Control
            For Each ctrl_Grup In Me.Controls
                titulo.Enabled = True
            Next

        End If

    End Sub
  
End Class
