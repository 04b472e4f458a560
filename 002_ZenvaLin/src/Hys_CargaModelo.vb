Imports ZenvaLin.RevitUtilities

''' <summary>
''' Offers to open the reference building model of this Revit version, fileRelativePath under the
''' add-in folder, as the active document.
''' </summary>
Public Class Hys_CargaModelo
    Public fileRelativePath As String

    Private Sub BtnCargar_Click(sender As Object, e As EventArgs) Handles BtnCargar.Click
        Dim fileFullPath As String = New Datas().PathAddinRevit & "\" & fileRelativePath
        ApplicationRevit.commandData.Application.OpenAndActivateDocument(fileFullPath)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub
End Class
