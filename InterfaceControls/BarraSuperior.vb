''' <summary>
''' Recuerda dónde estaba un formulario: al cargarse lo devuelve al sitio en que se cerró por
''' última vez. La posición se guarda en el registro, en la ruta dada (bajo
''' HKEY_CURRENT_USER\Software\Talbeto\Software\), en los valores PosX y PosY.
''' </summary>
Public Class BarraSuperior

    Enum tipoForm
        Normal
        Pared
        Standar
        muestra
    End Enum

    Enum BotonMarcado
        Cerrar
        Detalle
        Ninguno
        ok
        btnAceptar
    End Enum

    Private WithEvents _formulario As Form
    Private ReadOnly _ruta As String

    ''' <summary>
    ''' El tipo y los cuatro últimos argumentos (siempre Nothing, True, True, Nothing) no cambian
    ''' nada aquí.
    ''' </summary>
    Public Sub New(ByVal formulario As Form, ByVal ruta As String, ByVal tipo As tipoForm,
                   ByVal opcion1 As Object, ByVal opcion2 As Boolean, ByVal opcion3 As Boolean,
                   ByVal opcion4 As Object)
        _formulario = formulario
        _ruta = ruta
    End Sub

    ''' <summary>
    ''' Guarda la posición actual del formulario (si no está minimizado ni maximizado).
    ''' </summary>
    Public Sub SalvoPosicionVentanaActual()
        If _formulario.WindowState <> FormWindowState.Normal Then Return
        Dim reg As New RegWin(True)
        reg.Escribir_Valor(_ruta, "PosX", _formulario.Left.ToString(), False, False, True)
        reg.Escribir_Valor(_ruta, "PosY", _formulario.Top.ToString(), False, False, True)
    End Sub

    ''' <summary>
    ''' Guarda la posición y cierra el formulario.
    ''' </summary>
    Public Sub CerrarVentana(ByVal boton As BotonMarcado, ByVal opcion1 As Boolean, ByVal opcion2 As String)
        SalvoPosicionVentanaActual()
        _formulario.Close()
    End Sub

    Private Sub Formulario_Load(ByVal sender As Object, ByVal e As EventArgs) Handles _formulario.Load
        Dim reg As New RegWin(True)
        Dim x As Integer, y As Integer
        If Not Integer.TryParse(reg.Leer_Valor(_ruta, "PosX", False, False), x) Then Return
        If Not Integer.TryParse(reg.Leer_Valor(_ruta, "PosY", False, False), y) Then Return
        Dim posicion As New Point(x, y)
        ' Solo si la esquina queda en alguna pantalla (las pantallas pueden haber cambiado).
        For Each pantalla As Screen In Screen.AllScreens
            If pantalla.WorkingArea.Contains(posicion) Then
                _formulario.StartPosition = FormStartPosition.Manual
                _formulario.Location = posicion
                Return
            End If
        Next
    End Sub

    Private Sub Formulario_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles _formulario.FormClosing
        SalvoPosicionVentanaActual()
    End Sub

End Class
