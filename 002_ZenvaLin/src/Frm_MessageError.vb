' Error message form that builds its window through a shared shadow helper and closes when its
' button is clicked.
Imports Autodesk.Revit.UI
Imports System.Windows

Public Class Frm_MessageError
    Protected Overrides ReadOnly Property CreateParams As Windows.Forms.CreateParams
        Get
            ' WinForms reads CreateParams when it creates the window handle, so these parameters
            ' take effect only at that moment.
            Return InterfaceControls.Utilidades.InterfaceDialogos.DrawShadow(MyBase.CreateParams)
        End Get
    End Property

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub
End Class
