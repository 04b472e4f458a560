''' <summary>
''' Formulario sin borde con su barra de título (BarraSupForm) arriba.
''' </summary>
Public Class MyForm
    Inherits Form

    ''' <summary>
    ''' La barra de título, ya en Controls y acoplada arriba.
    ''' </summary>
    Public WithEvents BarraSupForm As BarraSup

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        BarraSupForm = New BarraSup
        BarraSupForm.Name = "BarraSupForm"
        BarraSupForm.Dock = DockStyle.Top
        Controls.Add(BarraSupForm)
    End Sub

End Class
