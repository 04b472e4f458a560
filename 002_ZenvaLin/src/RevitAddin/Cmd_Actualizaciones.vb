' Checks a remote service for newer data files and, if the user agrees, passes the changed ones to
' FrmUpdater. It first reads a revision number from the service and stops if that number calls for
' a new plugin. It then lists the remote files, removes those excluded for the running Revit
' version, and compares the rest with the local add-in folder. Every outcome, including errors,
' ends in a message box, and the command returns Result.Succeeded on every path.
Imports Autodesk.Revit.Attributes
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports System.Windows.Forms
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades

Namespace RevitAddin
    ''' <summary>
    ''' Manual transaction mode means Revit opens no transaction for this command, and this method
    ''' does not start one.
    ''' </summary>
    <Transaction(TransactionMode.Manual)>
    <Regeneration(RegenerationOption.Manual)>
    <Journaling(JournalingMode.UsingCommandData)>
    Public Class Cmd_Actualizaciones
        Implements IExternalCommand

        Public Function Execute(commandData As ExternalCommandData, ByRef message As String, elements As ElementSet) As Result Implements IExternalCommand.Execute

            Dim datos = New Datas()
            ' The trailing slash is trimmed so that the appended "/0" gets exactly one separator:
            ' 'svc/' becomes 'svc', and the revision request goes to 'svc/0'.
            Dim strUpdateUri = datos.GetPriletecInfo(Datas.PriletecInfo.URL_UPDATE_SERVICE).TrimEnd("/".ToCharArray)

            'Revise my files and see if I have an update available.
            Dim updateRevision As Integer

            Try
                'VALIDAR SI EXISTE ACTUALIZACIÓN DISPONIBLE
                If Integer.TryParse(Newtonsoft.Json.JsonConvert.DeserializeObject(Of String)(BIMControlesPriletec.FrmUpdater.GetJsonResponse(New Uri(strUpdateUri & "/0"))), updateRevision) = False Then
                    MessageBox.Show("No se ha podido obtener el nº de versión de los datos en el servidor." & Environment.NewLine & Environment.NewLine & "Vuelva a intentarlo dentro de unos minutos.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return Result.Succeeded
                End If

                'SOLO PUEDE HABER UNA NUEVA VERSIÓN DISPONIBLE CADA VEZ
                If updateRevision > 2 Then
                    MessageBox.Show("Hay disponible una nueva versión de PRILETEC." & Environment.NewLine & Environment.NewLine & "Para actualizar los datos debe descargar la nueva versión.", "ACTUALICE PLUGIN", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return Result.Succeeded
                End If

                'COMPROBAR ARCHIVOS DESACTUALIZADOS
                Dim filesRemote As FileCollection = FrmUpdater.GetFilesInCloud(New Uri(strUpdateUri))
                ' The exclusion list depends on the running Revit version, so the filtered remote
                ' list can differ between Revit versions.
                Dim listExclude As List(Of String) = EdificioReferencia.GetExcludedPaths(commandData.Application.Application.VersionNumber)
                filesRemote = FrmUpdater.RemoveFiles(filesRemote, listExclude)
                Dim filesChanged As FileCollection = FrmUpdater.CompareFilelist(FrmUpdater.FilesInFolder(RevitUtilities.Directories.PathAddinRevit), filesRemote)

                ' Only a non-empty difference leads to the download prompt; an empty one means the
                ' local folder already matches the remote list.
                If filesChanged.Count() > 0 Then

                    'HAY ACTUALIZACIONES DISPONIBLES
                    If MessageBox.Show("¿Desea actualizar los archivos de datos?", "ACTUALIZACIÓN DISPONIBLE", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        Dim frmActualizar = New FrmUpdater()

                        ' Files are downloaded from URL_UPDATE_ROOT, a different address from
                        ' the URL_UPDATE_SERVICE used for listing.
                        frmActualizar.UPDATE_URL = datos.GetPriletecInfo(Datas.PriletecInfo.URL_UPDATE_ROOT)
                        frmActualizar.TARGET_PATH = RevitUtilities.Directories.PathAddinRevit
                        frmActualizar.TEMP_SUBFOLDER = "PriletecUpdate"
                        frmActualizar.Filelist = filesChanged

                        frmActualizar.ShowDialog()
                        ' Dispose is called explicitly because closing a form shown with
                        ' ShowDialog does not dispose it.
                        frmActualizar.Dispose()

                    Else
                        MessageBox.Show("Actualización cancelada.", "CANCELADO", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                Else
                    MessageBox.Show("Sus archivos ya están actualizados a la última versión", "ARCHIVOS ACTUALIZADOS", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If

            Catch ex As Net.WebException
                ' The WebException clause must stay before the general one, or network failures
                ' would get the administrator-rights message instead.
                MessageBox.Show("El servidor de actualizaciones no está disponible", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception
                MessageBox.Show(ex.Message & Environment.NewLine & Environment.NewLine & "Ejecute Revit con permisos de Administrador y actualice de nuevo.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Return Result.Succeeded
        End Function

    End Class

End Namespace
