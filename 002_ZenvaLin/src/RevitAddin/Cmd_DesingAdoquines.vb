' Shows the Hys_Acerca form modally and returns success without reading any result from the form.
Imports Autodesk.Revit
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.DB.Mechanical
Imports Autodesk.Revit.UI
Imports ZenvaLin.RevitUtilities
Imports ZenvaLin.FormUtilities
Imports System.Windows.Forms
Imports ZenvaLin.RevitUtilities.Familias
Imports BIMControlesPriletec.BIMUtilidades.UtilitiesBIM

Namespace RevitAddin
    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_DesingAdoquines
        Implements IExternalCommand

        Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
        Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            'Interoperabilidad Estandard
            RevitUtilities.ApplicationRevit.Asignar(commandData, message, elements)

            'Cargar formulario
            Dim form = New Hys_Acerca

            ' The dialog is parented to the window from ApplicationRevit.GetRevitWindowHandle. The
            ' explicit Dispose is needed because a form closed after ShowDialog is not disposed
            ' automatically.
            form.ShowDialog(ApplicationRevit.GetRevitWindowHandle)
            form.Dispose()

            ' Success is returned on this only path, so Revit shows no failure message.
            Return Result.Succeeded

        End Function

    End Class

End Namespace
