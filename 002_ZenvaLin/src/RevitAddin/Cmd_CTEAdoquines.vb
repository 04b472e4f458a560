' Opens the paving form in its advanced mode and, if the user chose an action, passes the chosen
' family and file to CmdHelper.InsertarFamilia with FamilyType.Floors. A usage report is sent
' first. The form's fields are read after ShowDialog returns and before Dispose.
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports ZenvaLin.FormUtilities
Imports ZenvaLin.RevitUtilities
Imports ZenvaLin.RevitUtilities.Familias

Namespace RevitAddin
    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_CTEAdoquines
        Implements IExternalCommand

        Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
        Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            Dim path = New BIMControlesPriletec.BIMUtilidades.Datas().GetPriletecInfo(BIMControlesPriletec.BIMUtilidades.Datas.PriletecInfo.URL_ESTADISTICAS)
            StatsManager.Report("adoquines", path)

            ' This runs before InsertarFamilia because that method takes the document from
            ' ApplicationRevit.getCurrentDocument, not from commandData.
            RevitUtilities.ApplicationRevit.Asignar(commandData, message, elements)
            Dim thisDoc As Document = RevitUtilities.ApplicationRevit.getCurrentDocument

            Dim form = New Hys_Adoquines

            form.tipoVentana = Ventana.Avanzada
            form.ShowDialog(ApplicationRevit.GetRevitWindowHandle)

            ' Nothing means the form closed without an action. InsertarFamilia acts only on
            ' "CHANGE", which repeats selection until the user cancels, or on "CREATE"; it ignores
            ' any other value.
            If form.actionToExecute IsNot Nothing Then
                'Si existe alguna acción a realizar
                CmdHelper.InsertarFamilia(form.currentFamily, form.currentRteFile, form.actionToExecute, FamilyType.Floors, commandData)
            End If
            form.Dispose()
            Return Result.Succeeded

        End Function

    End Class

End Namespace
