' Only passes the command data to ApplicationRevit.Asignar and reports success; this command shows
' no UI of its own.
Imports Autodesk.Revit
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI

Imports ZenvaLin.RevitUtilities



Namespace RevitAddin
    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_Structura
        Implements IExternalCommand

        Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
        Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            ApplicationRevit.Asignar(commandData, message, elements)
            ' Success is returned unconditionally, so Revit never shows a failure message for this
            ' command.
            Return Result.Succeeded

        End Function


    End Class
End Namespace
