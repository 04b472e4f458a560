' Opens the URL_MUROS_CARGA address when one is configured; otherwise it shows the AvisoMurosCarga
' notice form.
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports BIMControlesPriletec.BIMUtilidades
Imports System.Diagnostics
Imports ZenvaLin.RevitUtilities

Namespace RevitAddin
    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_MurosCarga
        Implements IExternalCommand

        Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer
        Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            ApplicationRevit.Asignar(commandData, message, elements)

            Dim path = New Datas().GetPriletecInfo(Datas.PriletecInfo.URL_MUROS_CARGA)

            ' An empty setting and a Nothing setting both compare equal to "" in VB, so either one
            ' shows the notice form modally and then disposes it.
            If path = "" Then
                Dim form = New AvisoMurosCarga
                form.ShowDialog()
                form.Dispose()
            Else
                ' With a URL present, the shell opens it with its default handler and no form is
                ' shown.
                Process.Start(path)
            End If

            Return Result.Succeeded

        End Function

    End Class

End Namespace
