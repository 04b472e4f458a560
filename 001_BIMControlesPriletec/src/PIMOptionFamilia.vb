' A clickable option row: clicking any of its three labels raises Click with activo True, and
' setValue replaces the value label's text.
Imports BIMUtilidades

Public Class PIMOptionFamilia
    Public Event Click(sender As PIMOptionFamilia, activo As Boolean)
    Sub New()

        ' Llamada necesaria al Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

    Private Sub titulo_Click(sender As Object, e As EventArgs) Handles titulo.Click, Unidad.Click, Valor.Click
        RaiseEvent Click(Me, True)
    End Sub
    Public Sub setValue(ByVal nuevoValor As String)
        Me.Valor.Text = nuevoValor
    End Sub

End Class
