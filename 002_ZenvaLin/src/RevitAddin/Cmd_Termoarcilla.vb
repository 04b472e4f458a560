' Opens the configured URL for another external search tool, or shows an unavailable notice when
' no URL is set.
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports System.Diagnostics
Imports BIMControlesPriletec.BIMUtilidades
Namespace RevitAddin
    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_Termoarcilla
        Implements IExternalCommand

        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            Dim path = New Datas().GetPriletecInfo(Datas.PriletecInfo.URL_TERMOARCILLA)

            ' In VB, Nothing compares equal to "", so an unset value also shows the notice.
            If path = "" Then
                MsgBox("La herramienta 'Buscador de Termoarcilla' no está disponible actualmente", MsgBoxStyle.Information, "NO DISPONIBLE")
            Else
                ' The shell opens the URL with its default handler.
                Process.Start(path)
            End If

            Return Result.Succeeded

        End Function

    End Class


End Namespace
