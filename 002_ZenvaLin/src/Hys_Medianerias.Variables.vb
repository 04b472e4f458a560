' Holds shared form state (window mode, flags, a key path for the top bar, default rating strings
' and the EXCEPCIONES_CALCULO_ESPESOR code list) and a constructor that builds the designer
' controls before the top bar.
Imports FormUtilities
Imports BIMControlesPriletec.BIMUtilidades
Imports ZenvaLin.RevitUtilities
Imports InterfaceControls
Imports BIMControlesPriletec
Imports BIMControlesPriletec.PIMCaracteristicas

Partial Public Class Hys_Medianerias
    Inherits InterfaceControls.MyForm

    Public tipoVentana As Ventana = Ventana.Avanzada

    'En Medianeria actionToExecute= "add" y "edit" son posibles.

    Private cambiando As Boolean = False
    Private hkeyReg As String = "Planillas\PIM-Priletec\Medianerias"

    ''' <summary>
    ''' Field initializers run before the constructor body, so this object receives the form before
    ''' InitializeComponent has built its controls.
    ''' </summary>
    Private msgError As Working = New Working(Me)


    Private filtrando As Boolean = False
    Private debugCounter As Integer = 0

    Private valorHR As String = "40"
    Private exigenciaHR As String = "40"
    Private valorHE As String = ""
    Private valorSI_EI As String = "120"
    Private valorSI_R As String = ""

    Private EXCEPCIONES_CALCULO_ESPESOR As List(Of String) =
    New List(Of String)({
                        "SIST_ME03-B3",
                        "SIST_ME03-B4"
                        })

    Sub New()
        InitializeComponent()
        ' Created after InitializeComponent so the top bar attaches once the designer controls
        ' exist.
        Barrasuperior = New BarraSuperior(Me, hkeyReg, BarraSuperior.tipoForm.muestra, Nothing, True, True, Nothing)
        '' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
