' Counts how often each tool is used and keeps those counts as JSON in the user's application data
' folder. Report runs under a lock: it reads the file, increments the tool's count and hands the
' data to StatsFile.Update. Update sends and saves on a background thread. StatsFile joins the
' previous background thread before it reads or starts another, so each read sees the last write.
' The time of the last successful send and a per-user GUID are kept under HKEY_CURRENT_USER at
' registryPath.
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports System.IO
Imports System.Net
Imports System.Threading
Public Class StatsManager
    Public Const ADOQUINES As String = "adoquines"
    Public Const CUBIERTAS As String = "cubiertas"
    Public Const FACHADAS As String = "fachadas"
    Public Const FORJADOS As String = "forjados"
    Public Const MEDIANERIAS As String = "medianerias"
    Public Const TABIQUERIA As String = "tabiqueria"

    ''' <summary>
    ''' Shared by the last-report time and the user id, which are both stored under this subkey.
    ''' </summary>
    Public Shared registryPath As String = "Software\Talbeto\Software\Planillas\PIM-Priletec\"
    Private Shared regKey As RegistryKey
    Private Shared ReadOnly reportLock As New Object()

    Public Shared Sub Report(toolName As String,
                             server As String)

        ' Makes read, increment and Update one step across threads, so two concurrent reports
        ' cannot start from the same counts and lose an increment.
        SyncLock reportLock
        Dim statsFile = New StatsFile()
        Dim stats = statsFile.Read()

#If Not Debug Then
        Dim lastReportDate = GetLastReportDate()

#End If

        ' A tool reported for the first time starts at 1. For example, usage {fachadas: 3} becomes
        ' {fachadas: 4} after Report("fachadas", server).
        If stats.usage.ContainsKey(toolName) Then
            stats.usage(toolName) += 1
        Else
            stats.usage.Add(toolName, 1)
        End If

        statsFile.Update(stats, server)
        End SyncLock

    End Sub

    Public Shared Sub UpdateLastReportDate()

        Dim now As Date = Date.Now
        My.Computer.Registry.CurrentUser.CreateSubKey(registryPath)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\" + registryPath, "LastReport", now.ToString())

    End Sub

    ''' <summary>
    ''' A missing key or value yields Nothing or the New Date() default, both of which are
    ''' Date.MinValue, so the next check treats a report as due. The value is written with
    ''' Date.ToString() and converted back to Date, so both directions depend on the current
    ''' culture.
    ''' </summary>
    Public Shared Function GetLastReportDate() As Date

        Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\" + registryPath,
                                             "LastReport",
                                             New Date())

    End Function

End Class

Public Class StatsFile

    Const FOLDERNAME As String = "priletec"
    Const FILENAME As String = "priletec.stats"
    Dim path As String = ""
    ''' <summary>
    ''' Shared across instances, so each new StatsFile (one per Report call) can wait for the thread
    ''' that the previous instance started.
    ''' </summary>
    Private Shared lastReportThread As Thread

    Public Sub New()

        ' The stats file lives at <ApplicationData>\priletec\priletec.stats.
        path = Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)

    End Sub

    Public Sub Update(stats As StatsData, server As String)


        Dim reportThread As New Thread(Sub()

                                     Dim statsFilePath As String = path + "\" + FOLDERNAME + "\" + FILENAME

                                     'Revisamos primero si toca realizar la exportacion
                                     Dim lastReport As Date = Nothing

#If Not Debug Then

                                     lastReport = StatsManager.GetLastReportDate()

#End If

                                     Dim difference As TimeSpan = Date.Now.Subtract(lastReport)
                                     ' With REPORT_WAIT at 86400, a send is tried only when more
                                     ' than 24 hours have passed since the last successful one.
                                     If difference.TotalSeconds > StatsNet.REPORT_WAIT Then

                                         Dim reported = StatsNet.Send(stats, server)

                                         If (reported) Then

                                             StatsManager.UpdateLastReportDate()
                                             ' Clears counts that were already sent so the next
                                             ' report carries only new usage; if the send fails
                                             ' they are kept and keep accumulating.
                                             stats.usage = New Dictionary(Of String, Integer)()

                                         End If

                                     End If

                                     ' Runs whether or not a send happened, so the file holds the
                                     ' current counts, or the emptied set after a send.
                                     Write(stats)
                                 End Sub)

        ' Waiting for the previous thread first keeps sends and saves in start order, with at most
        ' one running at a time.
        Dim previous As Thread = lastReportThread
        If previous IsNot Nothing Then previous.Join()
        lastReportThread = reportThread
        reportThread.Start()


    End Sub

    Public Sub Write(stats As StatsData)

        Dim json As String = JsonConvert.SerializeObject(stats)

        Dim statsFilePath As String = path + "\" + FOLDERNAME + "\" + FILENAME

        My.Computer.FileSystem.CreateDirectory(path + "\" + FOLDERNAME)

        File.WriteAllText(statsFilePath, json)

    End Sub

    Public Function Read() As StatsData

        Dim statsFilePath As String = path + "\" + FOLDERNAME + "\" + FILENAME

        Dim result As StatsData = Nothing
        Dim previous As Thread = lastReportThread
        ' Joining the last background thread before reading ensures its write, including counts
        ' cleared after a send, is already on disk.
        If previous IsNot Nothing Then previous.Join()
        Try

            result = JsonConvert.DeserializeObject(Of StatsData)(File.ReadAllText(statsFilePath))

        Catch ex As Exception

            ' Any failure to read or parse, such as a first run with no file yet, restarts with
            ' empty counts.
            result = New StatsData()

        End Try

        Return result

    End Function

End Class

Public Class StatsData

    Public Property IP As String = ""
    Public Property fecha As String = ""

    ''' <summary>
    ''' Serialized as-is, so IP, fecha and usage become the JSON keys.
    ''' </summary>
    Public Property usage As New Dictionary(Of String, Integer)()

End Class

Public Class StatsNet

    Public Shared Function Send(stats As StatsData, server As String) As Boolean

        ' IP is filled with the per-user GUID from the registry, not with a network address.
        stats.IP = GetUserId()
        stats.fecha = Date.Now.ToString("yyyy-MM-dd HH:mm")

        Dim json As String = JsonConvert.SerializeObject(stats)

        Using client As New WebClientEx
        client.Timeout = SERVER_TIMEOUT

        Try

            client.Headers(HttpRequestHeader.ContentType) = "application/json"
            ' Only a WebException, which includes the request timeout, returns False; reaching the
            ' end means UploadString completed.
            client.UploadString(server, json)

        Catch ex As WebException

            Return False

        End Try
        End Using

        Return True

    End Function

    ''' <summary>
    ''' The first call stores a new GUID under registryPath, and later calls return that same stored
    ''' value.
    ''' </summary>
    Private Shared Function GetUserId() As String

        Dim result As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\" + StatsManager.registryPath,
                                                             "UserId",
                                                             Nothing)

        If result Is Nothing Then

            result = Guid.NewGuid().ToString()

            My.Computer.Registry.CurrentUser.CreateSubKey(StatsManager.registryPath)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\" + StatsManager.registryPath, "UserId", result)

        End If

        Return result.ToString()


    End Function

    ''' <summary>
    ''' WebClient has no timeout setting, so this subclass applies Timeout (in milliseconds) to
    ''' every request it creates.
    ''' </summary>
    Public Class WebClientEx
        Inherits WebClient

        Public Property Timeout As Integer

        Protected Overrides Function GetWebRequest(address As Uri) As WebRequest

            Dim result As WebRequest = MyBase.GetWebRequest(address)
            result.Timeout = Timeout
            Return result

        End Function

    End Class

    ''' <summary>
    ''' 2000 ms, that is 2 seconds per request.
    ''' </summary>
    Const SERVER_TIMEOUT As Integer = 2000
    ''' <summary>
    ''' Seconds between reports, where 86400 is 24 hours; it is Shared rather than Const, so it can
    ''' be changed at run time.
    ''' </summary>
    Public Shared REPORT_WAIT As Integer = 86400

End Class
