' Defines the constructor and per-instance state of a partial form derived from MyForm, whose
' constructor builds the designer controls and then attaches a wall-type top bar.
Imports Autodesk.Revit.UI
Imports ZenvaLin.RevitUtilities

Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports FormUtilities

Partial Public Class Hys_Tabiqueria
    Inherits InterfaceControls.MyForm

    ''' <summary>
    ''' VB runs field initializers before this body, so hkeyReg already holds its path when the top
    ''' bar receives it.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Establece el tipo de formulario
        Barrasuperior = New InterfaceControls.BarraSuperior(Me, hkeyReg, InterfaceControls.BarraSuperior.tipoForm.Pared, Nothing, True, True, Nothing)

    End Sub

    Public tipoVentana As Ventana = Ventana.Avanzada

    Dim cambiando As Boolean = False
    ''' <summary>
    ''' Subkey path handed to the top bar in the constructor.
    ''' </summary>
    Private hkeyReg As String = "Planillas\PIM-Priletec\Tabiqueria"
    Private msgError As New Working(Me)


    Dim filtrando As Boolean = False

    Dim debugCounter As Integer = 0


End Class
