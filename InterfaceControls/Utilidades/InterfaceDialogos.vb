Namespace Utilidades

    Public Class InterfaceDialogos

        Private Const CS_DROPSHADOW As Integer = &H20000

        ''' <summary>
        ''' Añade la sombra de ventana (CS_DROPSHADOW) al estilo de clase y devuelve los parámetros.
        ''' </summary>
        Public Shared Function DrawShadow(ByVal cp As CreateParams) As CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Function

    End Class

End Namespace
