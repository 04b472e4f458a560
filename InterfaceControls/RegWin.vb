Imports Microsoft.Win32

''' <summary>
''' Lee y escribe valores de texto bajo HKEY_CURRENT_USER\Software\Talbeto\Software\&lt;ruta&gt;.
''' </summary>
Public Class RegWin

    Private Const RAIZ As String = "Software\Talbeto\Software\"

    ''' <summary>
    ''' Todos los llamadores pasan True; la clave base es siempre la del usuario actual.
    ''' </summary>
    Public Sub New(ByVal usuarioActual As Boolean)
    End Sub

    ''' <summary>
    ''' Guarda <paramref name="valor"/> como texto en el valor <paramref name="nombre"/> de la
    ''' clave, creándola si falta. Las tres opciones finales no cambian nada aquí.
    ''' </summary>
    Public Sub Escribir_Valor(ByVal ruta As String, ByVal nombre As String, ByVal valor As Object,
                              ByVal opcion1 As Boolean, ByVal opcion2 As Boolean, ByVal opcion3 As Boolean)
        Using clave As RegistryKey = Registry.CurrentUser.CreateSubKey(RAIZ & ruta)
            clave.SetValue(nombre, CStr(valor))
        End Using
    End Sub

    ''' <summary>
    ''' Borra el valor si existe.
    ''' </summary>
    Public Sub Borro_valor(ByVal ruta As String, ByVal nombre As String, ByVal opcion1 As Boolean)
        Using clave As RegistryKey = Registry.CurrentUser.OpenSubKey(RAIZ & ruta, True)
            If clave IsNot Nothing Then clave.DeleteValue(nombre, False)
        End Using
    End Sub

    ''' <summary>
    ''' Devuelve el texto guardado en el valor, o Nothing si la clave o el valor no existen.
    ''' </summary>
    Public Function Leer_Valor(ByVal ruta As String, ByVal nombre As String,
                               ByVal opcion1 As Boolean, ByVal opcion2 As Boolean) As String
        Using clave As RegistryKey = Registry.CurrentUser.OpenSubKey(RAIZ & ruta)
            If clave Is Nothing Then Return Nothing
            Dim valor As Object = clave.GetValue(nombre)
            If valor Is Nothing Then Return Nothing
            Return CStr(valor)
        End Using
    End Function

    ''' <summary>
    ''' Devuelve el texto de cada valor de la clave (vacía si la clave no existe).
    ''' </summary>
    Public Function Leo_lista_valores(ByVal ruta As String, ByVal opcion1 As Boolean, ByVal opcion2 As Boolean,
                                      ByVal opcion3 As Boolean, ByVal opcion4 As Boolean) As List(Of String)
        Dim lista As New List(Of String)
        Using clave As RegistryKey = Registry.CurrentUser.OpenSubKey(RAIZ & ruta)
            If clave IsNot Nothing Then
                For Each nombre As String In clave.GetValueNames()
                    lista.Add(CStr(clave.GetValue(nombre)))
                Next
            End If
        End Using
        Return lista
    End Function

End Class
