Imports System.IO
Imports System.Net
Imports System.ComponentModel
Imports System.Text
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json
Imports BIMUtilidades
Public Class FrmUpdater
    Private Const TIMEOUT = 5000
    Property UPDATE_URL As String = ""
    Property TEMP_SUBFOLDER As String = ""
    Property TARGET_PATH As String = ""

    Private DOWNLOAD_TOTAL_BYTES = 0L
    Private fileCounterString = "Fichero {0} de {1}"
    Private downloadProgressString = "{0} MB / {1} MB"
    Private currentDownloadFilename = ""
    Private currentDownloadedFiles As Integer = 0
    Private currentDownloadedSize As Long = 0

    ' list of files to be updated
    Private _filelist As FileCollection
    Public Property Filelist As FileCollection
        Get
            Return _filelist
        End Get
        Set(ByVal value As FileCollection)
            _filelist = value
            LabelFileNumber.Text = String.Format(fileCounterString, "0", _filelist.Count())
            DOWNLOAD_TOTAL_BYTES = _filelist.GetTotalFileSize()
            Dim DOWNLOAD_TOTAL_MEGABYTES As Integer = Math.Ceiling(DOWNLOAD_TOTAL_BYTES / 1048576)
            LabelProgress.Text = String.Format(downloadProgressString, "0", DOWNLOAD_TOTAL_MEGABYTES)

            ' enqueue the files for later download
            For Each queuedFile In value.ToArray()
                downloadQueue.Enqueue(queuedFile)
            Next
        End Set
    End Property

    Private downloadQueue As New Queue(Of FileCollection.File)

    Private continueDownloading As Boolean = True
    Private client As New WebClientEx

    Private Sub ButtonCancelClose_Click(sender As Object, e As EventArgs) Handles ButtonCancelClose.Click
        client.CancelAsync()
        Me.Close()
    End Sub

    'Startup of the download process, when displaying the form
    Private Sub DownloadDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        client.Timeout = TIMEOUT
        AddHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler client.DownloadFileCompleted, AddressOf client_DownloadCompleted
        StartNextDownload()
    End Sub

    Private Sub StartNextDownload()
        Dim isFileValid As Boolean = False

        If continueDownloading = True Then
            If downloadQueue.Count > 0 Then
                Try
                    ' get the next item and build paths
                    Dim nextFile As FileCollection.File = downloadQueue.Dequeue()
                    Dim downloadUrl As String = UPDATE_URL.TrimEnd("/") & "/" & nextFile.RelativePath.Replace("\", "/")
                    Dim tempFolder As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\" & TEMP_SUBFOLDER & "\"
                    Dim targetPath As String = tempFolder & nextFile.RelativePath

                    ' skip entries whose path does not stay inside the temporary folder
                    If Not IsInsideFolder(tempFolder, targetPath) Then
                        StartNextDownload()
                        Return
                    End If

                    ' check if local file exists
                    If File.Exists(targetPath) Then
                        ' check filesize and modifieddate
                        If New FileInfo(targetPath).Length = nextFile.FileSize And File.GetLastWriteTime(targetPath) >= nextFile.ModifiedDate Then
                            LabelDownloading.Text = String.Format("Archivo {0} ya descargado", nextFile.RelativePath)
                            isFileValid = True
                        Else
                            File.Delete(targetPath)
                        End If
                    End If

                    ' check for directories and create them if needed
                    Dim targetFolder As String = Path.GetDirectoryName(targetPath)
                    If Not Directory.Exists(targetFolder) Then
                        Directory.CreateDirectory(targetFolder)
                    End If

                    currentDownloadFilename = nextFile.RelativePath

                    ' start download if local file is missing or not valid
                    If isFileValid Then
                        StartNextDownload()
                    Else
                        client.DownloadFileAsync(New Uri(downloadUrl), targetPath)
                    End If

                    currentDownloadedFiles += 1
                    currentDownloadedSize += nextFile.FileSize
                    UpdateLabels()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    continueDownloading = False
                End Try

            Else
                ' no more files to download - when updating the current Form, the update process must be called here
                LabelDownloading.Text = "Actualizando archivos locales ..."
                UpdateLocalFiles()
            End If
        End If
    End Sub

    Private Sub client_ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = Double.Parse(e.BytesReceived.ToString())
        Dim totalBytes As Double = Double.Parse(e.TotalBytesToReceive.ToString())
        Dim percentComplete As Double = bytesIn / totalBytes

        LabelDownloading.Text = String.Format("Descargando {0} : {1} de {2} bytes ({3}% completado)", currentDownloadFilename, e.BytesReceived, e.TotalBytesToReceive, e.ProgressPercentage)
    End Sub
    Private Sub client_DownloadCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        ' stop if cancelled
        If e.Cancelled = True Then
            client.Dispose()
            Return
        End If
        StartNextDownload()
    End Sub

    Private Sub UpdateLocalFiles()
        ' iterate through all downloaded files to overwrite the local installation
        For Each updateFile In Filelist.ToArray()
            Dim tempFolder As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\" & TEMP_SUBFOLDER & "\"
            Dim downloadPath As String = tempFolder & updateFile.RelativePath
            Dim targetBase As String = TARGET_PATH.TrimEnd("\") & "\"
            Dim targetPath As String = targetBase & updateFile.RelativePath

            ' skip entries whose path does not stay inside the temporary and target folders
            If Not IsInsideFolder(tempFolder, downloadPath) OrElse Not IsInsideFolder(targetBase, targetPath) Then
                Continue For
            End If

            ' skip files that were not downloaded
            If Not File.Exists(downloadPath) Then
                Continue For
            End If

            ' check for correct file size, otherwise delete downloaded file
            If New FileInfo(downloadPath).Length <> updateFile.FileSize Then
                File.Delete(downloadPath)
                Continue For
            End If

            ' update ModifiedDate
            File.SetLastWriteTime(downloadPath, updateFile.ModifiedDate)

            ' overwrite local file
            ' delete if target path exits
            If File.Exists(targetPath) Then
                File.Delete(targetPath)
            End If
            ' check for directories and create them if needed
            Dim targetFolder As String = Path.GetDirectoryName(targetPath)
            If Not Directory.Exists(targetFolder) Then
                Directory.CreateDirectory(targetFolder)
            End If

            ' move from Temp to Target
            File.Move(downloadPath, targetPath)
        Next

        LabelDownloading.Text = "ACTUALIZACIÓN COMPLETADA"
        ButtonCancelClose.Text = "Cerrar"
    End Sub

    ' shows the counters kept while downloading: file n of total, megabytes done of total
    Private Sub UpdateLabels()
        LabelFileNumber.Text = String.Format(fileCounterString, currentDownloadedFiles, Filelist.Count())
        LabelProgress.Text = String.Format(downloadProgressString, Math.Round(currentDownloadedSize / 1048576, 2), Math.Ceiling(DOWNLOAD_TOTAL_BYTES / 1048576))
        If DOWNLOAD_TOTAL_BYTES > 0 Then ProgressBar1.Value = Math.Min(ProgressBar1.Maximum, CInt(currentDownloadedSize * ProgressBar1.Maximum / DOWNLOAD_TOTAL_BYTES))
    End Sub

    Private Shared Function IsInsideFolder(ByVal baseFolder As String, ByVal candidatePath As String) As Boolean
        Try
            Dim fullBase As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim fullCandidate As String = Path.GetFullPath(candidatePath)
            Return fullCandidate.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Shared Function FilesInFolder(ByVal path As String) As FileCollection
        Dim folderFiles As New FileCollection

        Try
            For Each _SingleFile As String In My.Computer.FileSystem.GetFiles(path, FileIO.SearchOption.SearchAllSubDirectories)
                ' remove the root folder to get a relative path
                Dim relativePath As String = _SingleFile.Substring(path.TrimEnd("\"c, "/"c).Count() + 1)

                ' get the last modification date
                Dim modifiedDate As DateTime = File.GetLastWriteTime(_SingleFile)

                Dim fileSize As Long = New FileInfo(_SingleFile).Length
                folderFiles.Add(relativePath, modifiedDate, fileSize)
            Next
        Catch ex As Exception
            Throw
        End Try

        Return folderFiles
    End Function

    Public Shared Function GetFilesInCloud(remoteUri As Uri) As FileCollection
        Dim files As FileCollection.File() = JsonConvert.DeserializeObject(Of FileCollection.File())(FrmUpdater.GetJsonResponse(remoteUri))
        Dim cloudFiles As New FileCollection
        cloudFiles.Update(files)
        Return cloudFiles
    End Function

    Public Shared Function GetJsonResponse(remoteUri As Uri) As String
        Dim client As New WebClientEx With {.Timeout = TIMEOUT}
        Dim buffer As Byte() = client.DownloadData(remoteUri)
        Dim json As String = System.Text.Encoding.UTF8.GetString(buffer)

        Return json
    End Function

    Public Shared Function CompareFilelist(oldFiles As FileCollection, newFiles As FileCollection) As FileCollection
        Dim changedFiles As New FileCollection
        If oldFiles.Count() > 0 And newFiles.Count() > 0 Then
            ' DateTime is serialized as a string in transport - use Ticks for comparison
            changedFiles.Update(oldFiles.GetUpdatedFiles(newFiles.ToArray()))
        End If

        Return changedFiles
    End Function

    Public Shared Function RemoveFiles(fileList As FileCollection, filter As List(Of String)) As FileCollection
        ' the filter's paths are joined with "\"; the lists use the platform's separator
        For Each entry In filter
            fileList.Remove(entry.Replace("\", Path.DirectorySeparatorChar).ToUpper())
        Next

        Return fileList
    End Function

End Class
