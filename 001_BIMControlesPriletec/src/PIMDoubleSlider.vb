' Draws a range slider: a grey band, a red stretch marking the selected range, and one or two
' draggable handles. Actualizar maps values between Minimum and Maximum to pixels and builds the
' handle rectangles from ValueMin and ValueMax. It runs when the handle is created, on resize, and
' whenever a value or bound is set. During a drag, MouseMove turns the mouse x back into a value,
' clamps it, and writes it through ValueMin or ValueMax, which re-runs the layout. SliderMoved
' reports each move; ValueChanged follows the release. In single mode only the right handle is
' drawn and draggable; FixedMinimum and FixedMaximum hide and lock a handle.
Imports System.Drawing.Drawing2D

Public Class PIMDoubleSlider
    Inherits Panel

    ''' <summary>
    ''' Band thickness and handle width in pixels; altoSlider is replaced by the control height in
    ''' Actualizar.
    ''' </summary>
    Private alturaBanda As Integer = 10
    Private anchoSlider As Integer = 10
    Private altoSlider As Integer = 20

    Private slider1 As Rectangle = Nothing
    Private slider2 As Rectangle = Nothing

    Private downSlider1 As Boolean = False
    'indica si se esta arraatrando o no el botón
    Private downSlider2 As Boolean = False
    'indica si se esta arraatrando o no el botón

    Private lastMousePosition1 As Single = -1
    Private lastMousePosition2 As Single = -1

    ''' <summary>
    ''' AnchoTotalSlider is the value span, anchoEfectivo the pixels a handle's left edge can
    ''' travel, and incremento the pixels per value unit; all are set in Actualizar.
    ''' </summary>
    Private AnchoTotalSlider As Single = 0
    Private incremento As Single = 0
    Private anchoEfectivo As Single = 0

    Private _smallChange As Single = 1
    Private _largeChange As Single = 10
    Private _valueMin As Single = 3
    Private _valueMax As Single = 3
    ''' <summary>
    ''' Both bounds start at 0, so Actualizar lays out nothing until Minimum and Maximum differ, and
    ''' the handle rectangles stay empty until then.
    ''' </summary>
    Private _minimum As Single = 0
    Private _maximum As Single = 0

    Private _isdouble As Boolean = False
    Private _valor As Single = 0

    Private _fixedMinimum As Boolean = False
    Private _fixedMaximum As Boolean = False

    Public Event SliderMoved(sender As PIMDoubleSlider, valueMin As Single, valueMax As Single)
    Public Event ValueChanged(sender As PIMDoubleSlider, valueMin As Single, valueMax As Single)

    Property IsDouble As Boolean
        Get
            Return _isdouble
        End Get
        Set(value As Boolean)
            _isdouble = value
            ' This setter only stores the value; at run time nothing is repainted or laid out
            ' again.
            If DesignMode Then Invalidate()

        End Set
    End Property

    Property Valor As Single
        Get
            Return _valor
        End Get
        Set(value As Single)
            _valor = value
            If DesignMode Then Invalidate()

        End Set
    End Property

    Property SmallChange As Single
        Get
            Return Me._smallChange
        End Get
        Set(value As Single)
            _smallChange = value
            If DesignMode Then Invalidate()
        End Set
    End Property


    Property LargeChange As Single
        Get
            Return Me._largeChange
        End Get
        Set(value As Single)
            _largeChange = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property ValueMax As Single
        Get
            Return Me._valueMax
        End Get
        Set(value As Single)
            ' The value is not clamped against Minimum, Maximum or ValueMin here; the handle moves
            ' because the layout is re-run and the control repainted.
            _valueMax = value
            Actualizar()
            Invalidate()
        End Set
    End Property

    Property ValueMin As Single
        Get
            Return Me._valueMin
        End Get
        Set(value As Single)
            _valueMin = value
            Actualizar()
            Invalidate()
        End Set
    End Property



    Property Minimum As Single
        Get
            Return Me._minimum
        End Get
        Set(value As Single)
            _minimum = value
            ' Changing a bound re-lays out both handles from the current ValueMin and ValueMax,
            ' which are not adjusted to the new range.
            AnchoTotalSlider = _maximum - _minimum
            Actualizar()
            Invalidate()
        End Set
    End Property

    Property Maximum As Single
        Get
            Return Me._maximum
        End Get
        Set(value As Single)
            _maximum = value
            AnchoTotalSlider = _maximum - _minimum
            Actualizar()
            Invalidate()
        End Set
    End Property

    Property FixedMinimum As Boolean
        Get
            Return _fixedMinimum
        End Get
        Set(value As Boolean)
            _fixedMinimum = value
            If DesignMode Then Invalidate()
        End Set
    End Property

    Property FixedMaximum As Boolean
        Get
            Return _fixedMaximum
        End Get
        Set(value As Boolean)
            _fixedMaximum = value
            If DesignMode Then Invalidate()
        End Set
    End Property


    Public Sub New()
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Private Sub PIMDoubleSlider_HandleCreated(sender As System.Object, e As System.EventArgs) Handles MyBase.HandleCreated
        ' Handle rectangles are laid out here, on resize, and whenever a value or bound changes.
        Actualizar()
    End Sub

    Private Sub PIMDoubleSlider_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize
        Actualizar()
    End Sub

    Private Sub Actualizar()
        ' Equal bounds would give a zero span, so the layout is skipped and the previous
        ' rectangles are kept.
        If _minimum <> _maximum Then
            Try
                altoSlider = Me.Height / 1
                AnchoTotalSlider = _maximum - _minimum
                anchoEfectivo = Me.Width - anchoSlider - 1
                ' Example: a Width of 210 gives anchoEfectivo 210-10-1=199. With a range of
                ' 0..100, incremento is 1.99, so ValueMin 20 puts slider1 at 39.8, rounded to 40
                ' as an Integer. ValueMax 100 puts slider2 at 199, with its right edge at 209.
                incremento = anchoEfectivo / AnchoTotalSlider

                ' Handles span the full height, less one pixel at the top and bottom.
                slider1 = New Rectangle((ValueMin - _minimum) * incremento, 1, anchoSlider, altoSlider - 2)
                slider2 = New Rectangle((ValueMax - _minimum) * incremento, 1, anchoSlider, altoSlider - 2)
            Catch ex As Exception

            End Try
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        SuspendLayout()
        SuspendLayout()
        MyBase.OnPaintBackground(e)
        Try
            e.Graphics.SmoothingMode = SmoothingMode.Default

            '-----------------------------------
            ' FONDO
            '-----------------------------------
            Dim r As Rectangle = DisplayRectangle

            Dim bg As New SolidBrush(BackColor)
            e.Graphics.FillRectangle(bg, r)
            bg.Dispose()


            '-----------------------------------
            ' BANDA
            '-----------------------------------
            Dim bgBanda As New SolidBrush(BIMUtilidades.grisSlider)
            ' With a height of 30 the band runs from y=10 to y=20, centred vertically.
            Dim yBanda As Single = (Me.Height - alturaBanda) / 2
            Dim rBanda As New Rectangle(0, yBanda, Me.Width, alturaBanda)
            e.Graphics.FillRectangle(bgBanda, rBanda)
            bgBanda.Dispose()

            '------------------------------------
            'BANDA SELECCIONADA
            '-----------------------------------
            Dim ffactor As Single = Me.Width / AnchoTotalSlider
            Dim left As Single = _valueMin - _minimum
            Dim right As Single = _valueMax - _minimum

            ' The red range runs from slider1's left edge to slider2's right edge. In single mode
            ' slider1 still sits at ValueMin, though it is not drawn.
            Dim rBandaSeleccionada As New Rectangle(slider1.X, yBanda, slider2.X + slider2.Width - slider1.X, alturaBanda)

            Dim bgBandaSeleccionada As New SolidBrush(BIMUtilidades.Rojo)
            e.Graphics.FillRectangle(bgBandaSeleccionada, rBandaSeleccionada)
            bgBandaSeleccionada.Dispose()

            '-----------------------------
            ' SLIDER
            '-----------------------------
            ' Background
            Dim bgSlider As New SolidBrush(BIMUtilidades.grisSlider)


            ' The left handle is shown only in double mode and when not fixed; the right handle is
            ' hidden only by FixedMaximum.
            If IsDouble And Not FixedMinimum Then
                e.Graphics.FillRectangle(bgSlider, slider1)
            End If

            If Not FixedMaximum Then
                e.Graphics.FillRectangle(bgSlider, slider2)
            End If

            bgSlider.Dispose()

            ' Drawing

            Dim drawing As New Pen(BIMUtilidades.grisClaro)

            If IsDouble And Not FixedMinimum Then
                e.Graphics.DrawRectangle(drawing, slider1)
            End If

            If Not FixedMaximum Then
                e.Graphics.DrawRectangle(drawing, slider2)
            End If

            drawing.Dispose()

        Catch ex As Exception

        End Try

        ResumeLayout(False)
        ResumeLayout(False)
    End Sub


    'EVENTOS DE MOVIMIENTO DEL SLIDER

    Private Sub PIMDoubleSlider_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' If the handles overlap, one press can grab both, and both then follow the mouse.
        If slider1.Contains(e.Location) AndAlso _isdouble Then downSlider1 = True
        'comprobacion de si la flecha pertenece al control
        If slider2.Contains(e.Location) Then downSlider2 = True
    End Sub

    Private Sub PIMDoubleSlider_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        'cuando se suelta el raton
        downSlider1 = False
        downSlider2 = False
        RaiseEvent ValueChanged(Me, ValueMin, ValueMax)
    End Sub

    Private Sub PIMDoubleSlider_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Dim x As Single
        Dim newValue As Single


        ' Moves count only while a button is held; with no handle grabbed nothing changes, but
        ' SliderMoved still fires.
        If Not e.Button = Windows.Forms.MouseButtons.None Then


            x = e.Location.X
            If downSlider1 And Not _fixedMinimum Then

                If lastMousePosition1 = -1 Then lastMousePosition1 = x

                Dim dif As Single = x - lastMousePosition1

                ' The mouse x is taken as the handle's left edge and mapped back to a value: x=100
                ' with incremento 1.99 gives about 50.25 on a 0..100 range.
                newValue = (_minimum + x / incremento)

                ' A position at or past ValueMax or Maximum is ignored and the handle stays put,
                ' so the left handle never reaches the right one's value.
                If newValue >= ValueMax Or newValue >= _maximum Then
                    'si el nuevo valor es igual o mayor que el maximo
                Else
                    'si el ratón esta en la parte derecha del right del rango verde
                    If newValue < _minimum Then
                        ' Left of the range, the handle is pinned to x=0 and the value to Minimum.
                        slider1.X = 0
                        ValueMin = _minimum
                        lastMousePosition1 = x
                    Else
                        'si no esta fuera del rectángulo bajo acá
                        slider1.X = x
                        ' Setting ValueMin re-runs Actualizar, which rebuilds slider1 from the
                        ' value, so the X assigned just before is replaced by the same computed
                        ' position.
                        ValueMin = newValue
                        lastMousePosition1 = x
                    End If

                End If
                Me.Invalidate()
            End If


            If downSlider2 And Not _fixedMaximum Then
                'El rectángulo de la derecha esta pulsado

                If lastMousePosition2 = -1 Then lastMousePosition2 = x
                Dim dif As Single = x - lastMousePosition2

                newValue = (_minimum + x / incremento)

                ' Positions below Minimum, or at or below ValueMin, are ignored, which keeps the
                ' right value strictly above the left.
                If newValue < _minimum Or newValue <= ValueMin Then
                    'si el nuevo valor es igual o menor que el minimo
                Else
                    'si el ratón esta en la parte derecha del right del rango verde

                    If newValue >= _maximum Then
                        'si estoy por encima del maximo valor, lo dejo fijo
                        slider2.X = anchoEfectivo
                        ' At or beyond Maximum the handle is pinned to anchoEfectivo, its right
                        ' edge at Width-1, and the value to Maximum.
                        ValueMax = _maximum
                        lastMousePosition2 = x
                    Else
                        'si esta debajo del valor máximo, permito el movimiento
                        slider2.X = x
                        ValueMax = newValue
                        lastMousePosition2 = x

                    End If


                End If
                Me.Invalidate()
            End If

            ' Reports the current pair on every move while a button is held, giving live feedback;
            ' ValueChanged on release marks the end of the drag.
            RaiseEvent SliderMoved(Me, ValueMin, ValueMax)
        End If

    End Sub

End Class
