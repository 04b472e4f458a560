' Opens the reference-building loader form when the model file for the running Revit version
' exists in the add-in folder; otherwise it reports the expected path. The relative path comes
' from EdificioReferencia.GetRelativePath for the version string, and only that relative part goes
' to Hys_CargaModelo.
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI

Imports System.Runtime.InteropServices
Imports ZenvaLin.RevitUtilities
Imports System.Windows.Forms
Imports BIMControlesPriletec.BIMUtilidades
Imports System.IO

Namespace RevitAddin
    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_CargarModelo
        Implements IExternalCommand

        Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
        Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            ApplicationRevit.Asignar(commandData, message, elements)

            Dim revitVersion As String = commandData.Application.Application.VersionNumber
            Dim DatosAddin As New Datas()

            Dim fileRelativePath As String = EdificioReferencia.GetRelativePath(revitVersion)
            ' The folder and relative path are joined with a backslash: with folder 'C:\A' and
            ' relative path 'm\r.rvt', the file checked is 'C:\A\m\r.rvt'.
            Dim fileFullPath As String = DatosAddin.PathAddinRevit & "\" & fileRelativePath

            If File.Exists(fileFullPath) Then
                'COMPROBAR SI EXISTE EL FICHERO ORIGINAL DE HISPALADAS
                Dim form As New Hys_CargaModelo With {.fileRelativePath = EdificioReferencia.GetRelativePath(revitVersion)}
                ' This form is shown without an owner window, unlike the commands that pass
                ' GetRevitWindowHandle.
                form.ShowDialog()
                form.Dispose()
            Else
                ' The full path is shown so the user can see exactly which file was expected.
                MessageBox.Show("No se ha encontrado el fichero del edificio de referencia correspondiente a esta versión." & Environment.NewLine _
                                & Environment.NewLine & "Compruebe que el existe el fichero:" & Environment.NewLine _
                                & Environment.NewLine & fileFullPath, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

            Return Result.Succeeded

        End Function

    End Class

End Namespace
