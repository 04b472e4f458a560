' Implements an about window that wires a BarraSuperior helper to the form at construction, calls
' it again when the form closes, and opens an external web page when either of its two link labels
' is clicked.
Imports System.ComponentModel
Imports InterfaceControls
Public Class Hys_Acerca
    Private Barrasuperior As BarraSuperior
    Private hkeyReg As String = "Planillas\PIM-Priletec\Acerca"

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Created after InitializeComponent so the helper receives a form whose designer controls
        ' already exist.
        Barrasuperior = New BarraSuperior(Me, hkeyReg, BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)

    End Sub

    Private Sub Frm_Acerca_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Barrasuperior.SalvoPosicionVentanaActual()
    End Sub


    Private Sub paginaweb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles paginaweb.LinkClicked
        ' Process.Start with a URL passes it to the system's default handler.
        System.Diagnostics.Process.Start("https://www.priletec.es")
    End Sub

    Private Sub Fabricantes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Fabricantes.LinkClicked
        System.Diagnostics.Process.Start("https://gremitorretovalencia.es")
    End Sub
End Class
