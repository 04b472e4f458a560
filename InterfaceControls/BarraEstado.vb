''' <summary>
''' Barra de estado: pinta el CopyRight a la izquierda, la PaginaWeb a la derecha y, si
''' SizingGrip, el agarre de la esquina.
''' </summary>
Public Class BarraEstado
    Inherits UserControl

    Private _copyRight As String = ""
    Private _paginaWeb As String = ""
    Private _showNameProgram As Boolean = True
    Private _showPaginaweb As Boolean = True
    Private _sizingGrip As Boolean = True
    Private _backColorPanel As Color = Color.Empty

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Size = New Size(300, 28)
    End Sub

#Region "Propiedades"
    Property CopyRight() As String
        Get
            Return _copyRight
        End Get
        Set(ByVal value As String)
            _copyRight = value
            Invalidate()
        End Set
    End Property

    Property PaginaWeb() As String
        Get
            Return _paginaWeb
        End Get
        Set(ByVal value As String)
            _paginaWeb = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Muestra el CopyRight.
    ''' </summary>
    Property _ARK_ShowNameProgram() As Boolean
        Get
            Return _showNameProgram
        End Get
        Set(ByVal value As Boolean)
            _showNameProgram = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Muestra la PaginaWeb.
    ''' </summary>
    Property _ARK_ShowPaginaweb() As Boolean
        Get
            Return _showPaginaweb
        End Get
        Set(ByVal value As Boolean)
            _showPaginaweb = value
            Invalidate()
        End Set
    End Property

    Property SizingGrip() As Boolean
        Get
            Return _sizingGrip
        End Get
        Set(ByVal value As Boolean)
            _sizingGrip = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Fondo de los dos textos (Empty: el de la barra).
    ''' </summary>
    Property BackColorPanel() As Color
        Get
            Return _backColorPanel
        End Get
        Set(ByVal value As Color)
            _backColorPanel = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Fondo de un texto bajo el ratón; la barra no resalta nada: solo se guarda el valor.
    ''' </summary>
    Property BackColorOnPanel() As Color = Color.Empty

    ' Sin botones en esta barra: los formularios llevan los suyos. Solo se guarda el valor.
    Property _ARK_ShowBotonAceptar() As Boolean = False
    Property _ARK_ShowBotoncancelar() As Boolean = False
    Property _ARK_ShowBotonGuardar() As Boolean = False
#End Region

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim mitad As Integer = Width \ 2
        Dim grip As Integer = If(_sizingGrip, Height, 0)
        If _showNameProgram Then
            PintarPanel(e.Graphics, "© " & _copyRight, New Rectangle(0, 0, mitad, Height), TextFormatFlags.Left)
        End If
        If _showPaginaweb Then
            PintarPanel(e.Graphics, _paginaWeb, New Rectangle(mitad, 0, Math.Max(Width - mitad - grip, 0), Height), TextFormatFlags.Right)
        End If
        If _sizingGrip Then
            ControlPaint.DrawSizeGrip(e.Graphics, BackColor, New Rectangle(Width - grip, 0, grip, Height))
        End If
    End Sub

    Private Sub PintarPanel(ByVal g As Graphics, ByVal texto As String, ByVal zona As Rectangle, ByVal alineado As TextFormatFlags)
        If Not _backColorPanel.IsEmpty Then
            Using pincel As New SolidBrush(_backColorPanel)
                g.FillRectangle(pincel, zona)
            End Using
        End If
        zona.Inflate(-6, 0)
        TextRenderer.DrawText(g, texto, Font, zona, ForeColor,
                              alineado Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
    End Sub

End Class
