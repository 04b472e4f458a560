' Displays the technical documentation HTML page from the add-in's datas folder in a modal
' browser, falling back to an error box.
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports ZenvaLin.RevitUtilities

Imports BIMControlesPriletec.BIMUtilidades

Namespace RevitAddin

    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_DocumentacionTecnica
        Implements IExternalCommand

        ''' <summary>
        ''' Carga la documentación técnica
        ''' </summary>
        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            Dim strRutaGuiaRapida As String = New Datas().PathAddinRevit + "\datas\doctecnica.html"

            ' Only the browser call is inside Try, so an exception while building the path is not
            ' handled here.
            Try
                'Cargando la guía rápida en pantalla
                UtilitiesBIM.ModalBrowserFile(strRutaGuiaRapida, "", 800, 800)

            Catch ex As Exception
                ' Any exception from ModalBrowserFile, whatever its cause, gives this same
                ' not-found message, and the command still returns success.
                MsgBox("No se ha podido encontrar el archivo de documentación técnica", CType(&H80040000, MsgBoxStyle), "ERROR")
            End Try

            Return Result.Succeeded
        End Function

    End Class

End Namespace
