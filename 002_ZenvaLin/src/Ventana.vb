' Layout modes for DimensionarDialogo: Express is compact, Avanzada shows all controls.
Partial Public Class FormUtilities
    Public Enum Ventana
        Express
        Avanzada
    End Enum

End Class
