' Registers the command data with ApplicationRevit and then starts an external tool through
' UtilitiesBIM, returning success whatever that tool does.
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports ZenvaLin.RevitUtilities

Namespace RevitAddin
    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_Silensis
        Implements IExternalCommand

        Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
        Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            ' Called first so that ApplicationRevit holds this command's data before the tool
            ' starts.
            ApplicationRevit.Asignar(commandData, message, elements)

            BIMControlesPriletec.BIMUtilidades.UtilitiesBIM.StartSilensisTool()

            ' No result from the tool is checked, so this return is unconditional.
            Return Result.Succeeded

        End Function

    End Class

End Namespace
