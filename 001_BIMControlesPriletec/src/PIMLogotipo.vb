' A user control showing a logo whose tooltip size depends on the kind of object it represents.
' Tipo selects the kind, and the tooltip's setDimensions handler answers with a width and height
' through ByRef arguments.
Imports BIMUtilidades

Public Class PIMLogotipo
    Sub New()

        ' Llamada necesaria al Diseñador de Windows Forms.
        InitializeComponent()

    End Sub
    Dim ContentHTML As String = Nothing
    Private WithEvents panelTool As InterfaceControls.MyForm = Nothing
    ''' <summary>
    ''' Defaults to Cubiertas, so the 400×450 tooltip size applies until Tipo is changed.
    ''' </summary>
    Private _tipo As BIMUtilidades.TypeObject = BIMUtilidades.TypeObject.Cubiertas
    Private WithEvents Tooltip As PIMTooltip = Nothing
    Public Property Tipo As BIMUtilidades.TypeObject
        Get
            Return _tipo
        End Get
        Set(ByVal value As BIMUtilidades.TypeObject)
            _tipo = value
            If Me.DesignMode Then
                Invalidate()
            End If
        End Set
    End Property

    Private Sub Logo_HandleCreated(sender As Object, e As EventArgs) Handles Logo.HandleCreated
        Try

            ' Runs only at run time and only while no tooltip has been assigned.
            If Not Me.DesignMode AndAlso Tooltip Is Nothing Then
                Dim lista____ As New List(Of Control)
                lista____.Add(Logo)

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Kinds other than Cubiertas and Fachadas leave width and height as the caller passed them;
    ''' title, anchor and content are never written here.
    ''' </summary>
    Private Sub Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As Object, ByRef FlyContent As Object) Handles Tooltip.setDimensions
        Select Case _tipo
            Case BIMUtilidades.TypeObject.Cubiertas
                ancho = 400
                alto = 450
            Case BIMUtilidades.TypeObject.Fachadas
                ancho = 300
                alto = 400
        End Select

    End Sub

End Class
