' Shows an informational notice window: the close button dismisses the form, and the link label
' opens a fixed web address in the default browser.
Imports System.Windows.Forms

Public Class AvisoMurosCarga

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("https://www.publicaciones.example/es/documentacion-tecnica/publicaciones")
    End Sub

End Class
