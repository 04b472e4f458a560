Imports System.IO
Imports BIMControlesPriletec
Imports Newtonsoft.Json.Linq
Imports ZenvaLin

' The updater (Cmd_Actualizaciones + FrmUpdater) and the usage report (StatsManager) against the
' server stand-in, started here on the port webPriletec.json names.
Public Class UpdaterTests

    ' mono PriletecServer.exe 8765 <folder> [<revision>], waited for until it listens.
    Private Shared Function StartServer(folder As String, Optional revision As String = "") As Process
        Dim server = New Process With {.StartInfo = New ProcessStartInfo("mono", """" & Path.Combine(Ui.AddinFolder, "PriletecServer.exe") & """ 8765 """ & folder & """ " & revision) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}}
        Dim listening As New Threading.ManualResetEventSlim
        ' Output lines arrive asynchronously. The first line containing the listening word sets
        ' the event, and the Nothing that ends the stream is ignored.
        AddHandler server.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing AndAlso e.Data.Contains("escuchando") Then listening.Set()
        server.Start()
        server.BeginOutputReadLine()
        ' Fails the test if the listening line does not appear within 20 seconds.
        Assert.True(listening.Wait(TimeSpan.FromSeconds(20)), "the server did not start")
        ' A first request, so that the add-in's short timeouts don't meet a server still compiling.
        Call New Net.WebClient().DownloadString("http://127.0.0.1:8765/update/0")
        ' The caller owns the running process and must pass it to StopServer in a Finally block,
        ' or it keeps serving after the test.
        Return server
    End Function

    ''' <summary>
    ''' A Nothing server is skipped, since a test can fail before its server starts. Waiting after
    ''' the kill lets the process end before the next test starts another one on the same port.
    ''' </summary>
    Private Shared Sub StopServer(server As Process)
        If server Is Nothing Then Return
        If Not server.HasExited Then server.Kill()
        server.WaitForExit()
    End Sub

    <Fact>
    Public Sub UpdateDownloadsNewerAndNewFilesThenUpToDate()
        Dim served = NewFolder()
        Dim older = Path.Combine(Ui.AddinFolder, "datas", "zz_updater_older.csv")
        Dim added = Path.Combine(Ui.AddinFolder, "datas", "zz_updater_added.csv")
        Dim otherRevit = Path.Combine(Ui.AddinFolder, "models", "EdificioReferencia20.rvt")
        Dim server As Process = Nothing
        Try
            File.WriteAllText(older, "old")
            ' The local copy gets an earlier write time than the served copy below, so the served
            ' file is the newer one.
            File.SetLastWriteTime(older, New DateTime(2020, 1, 1))
            Directory.CreateDirectory(Path.Combine(served, "datas"))
            File.WriteAllText(Path.Combine(served, "datas", "zz_updater_older.csv"), "newer")
            File.SetLastWriteTime(Path.Combine(served, "datas", "zz_updater_older.csv"), New DateTime(2021, 1, 1))
            ' A file the add-in folder lacks, to be downloaded as new.
            File.WriteAllText(Path.Combine(served, "datas", "zz_updater_added.csv"), "added")
            ' The reference building of another Revit version is never offered (host: Revit 2019).
            Directory.CreateDirectory(Path.Combine(served, "models"))
            File.WriteAllText(Path.Combine(served, "models", "EdificioReferencia20.rvt"), "2020")
            server = StartServer(served)

            Dim textos As New List(Of String)
            Dim progreso As String = Nothing
            ' The answers are queued before the command runs. First the confirmation box is
            ' answered Yes. Then a timer polls the FrmUpdater window every 100 ms. Once the window
            ' reads complete, or after 30 seconds, the timer records the counter, the status and
            ' the button text, and clicks the button.
            Ui.Run(Sub() Ui.Answer(Ui.MessageBox("¿Desea actualizar", textos, DialogResult.Yes),
                                   Ui.Window(Of FrmUpdater)(Sub(f)
                                                                 ' Closed once the download ends, as the user does.
                                                                 Dim limite = DateTime.Now.AddSeconds(30)
                                                                 Dim reloj As New Timer With {.Interval = 100}
                                                                 AddHandler reloj.Tick, Sub()
                                                                                            ' Returning early keeps the timer ticking. The time
                                                                                            ' limit keeps a stalled download from holding the
                                                                                            ' window open.
                                                                                            If f.LabelDownloading.Text <> "ACTUALIZACIÓN COMPLETADA" AndAlso DateTime.Now < limite Then Return
                                                                                            reloj.Stop()
                                                                                            progreso = f.LabelFileNumber.Text & " " & f.LabelDownloading.Text & " " & f.ButtonCancelClose.Text
                                                                                            f.ButtonCancelClose.PerformClick()
                                                                                        End Sub
                                                                 reloj.Start()
                                                             End Sub)))
            ' RunCommand goes through Ui.Run itself, so the answers set up above are already
            ' waiting when the dialogs open.
            Dim host = Ui.RunCommand("Cmd_Actualizaciones")
            Assert.Equal(Autodesk.Revit.UI.Result.Succeeded, host.CommandResult)
            Assert.Single(textos)
            ' Two files are downloaded: the newer CSV and the added one. The other Revit version's
            ' model is not among them.
            Assert.Equal("Fichero 2 de 2 ACTUALIZACIÓN COMPLETADA Cerrar", progreso)
            Assert.Equal("newer", File.ReadAllText(older))
            ' The updater copies the served write time as well as the contents.
            Assert.Equal(New DateTime(2021, 1, 1), File.GetLastWriteTime(older))
            Assert.Equal("added", File.ReadAllText(added))
            Assert.False(File.Exists(otherRevit))

            ' Run again: nothing newer on the server.
            Ui.Run(Sub() Ui.Answer(Ui.MessageBox("ya están actualizados", textos)))
            ' Only the up-to-date message is expected this time; textos keeps both runs' messages.
            Ui.RunCommand("Cmd_Actualizaciones")
            Assert.Equal(2, textos.Count)
        Finally
            ' The cleanup removes the files written into the add-in's own datas and models
            ' folders, so later tests see the folder as the build left it.
            StopServer(server)
            File.Delete(older)
            File.Delete(added)
            File.Delete(otherRevit)
            Directory.Delete(served, True)
        End Try
    End Sub

    <Fact>
    Public Sub ServerDownOrNewVersion()
        Dim textos As New List(Of String)
        ' No server is running at this point, so the command must report that the server is
        ' unavailable.
        Ui.Run(Sub() Ui.Answer(Ui.MessageBox("no está disponible", textos)))
        Ui.RunCommand("Cmd_Actualizaciones")
        Assert.Single(textos)

        ' A data revision above 2 needs the new version of the plug-in.
        Dim served = NewFolder()
        ' Revision 3 is above the limit of 2 named above.
        Dim server = StartServer(served, "3")
        Try
            Ui.Run(Sub() Ui.Answer(Ui.MessageBox("debe descargar la nueva versión", textos)))
            Ui.RunCommand("Cmd_Actualizaciones")
            ' The count is cumulative, because textos is shared by both runs.
            Assert.Equal(2, textos.Count)
        Finally
            StopServer(server)
            Directory.Delete(served, True)
        End Try
    End Sub

    ' The counts in %APPDATA%\priletec\priletec.stats; Nothing while the file is being written.
    Private Shared Function Usage() As JToken
        Try
            Dim statsFile = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "priletec", "priletec.stats")
            ' A missing stats file counts as no uses. A parse failure, as during a partial write,
            ' is caught below and gives Nothing, so callers read again.
            Return If(File.Exists(statsFile), JObject.Parse(File.ReadAllText(statsFile))("usage"), New JObject())
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    <Fact>
    Public Sub UsageReportReachesTheServer()
        ' Earlier commands' report threads may still be writing the stats file.
        Threading.Thread.Sleep(1500)
        Dim usado = Usage()
        ' Reads until the file parses, with no time limit.
        While usado Is Nothing
            usado = Usage()
        End While
        ' The count before this test; it is Nothing when the command was never counted.
        Dim before = usado("tabiqueria")
        ' A report is due: the last one was two days ago (written as StatsManager writes it: Mono
        ' keeps this key apart from one opened with CreateSubKey).
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\" & StatsManager.registryPath, "LastReport", Date.Now.AddDays(-2).ToString())
        Dim served = NewFolder()
        Dim informes = Path.Combine(served, "_estadisticas")
        Dim server = StartServer(served)
        Try
            ' The window the command opens is closed at once; only the count and the report matter
            ' here.
            Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Tabiqueria)(Sub(f) f.Close())))
            Ui.RunCommand("Cmd_CTETabiques")
            Dim limite = DateTime.Now.AddSeconds(20)
            ' The report is sent from another thread, so the test polls up to 20 seconds for a
            ' file in the server's _estadisticas folder.
            While Not (Directory.Exists(informes) AndAlso Directory.GetFiles(informes).Length > 0) AndAlso DateTime.Now < limite
                Threading.Thread.Sleep(100)
            End While
            ' Single fails if more than one report was written.
            Dim informe = JObject.Parse(File.ReadAllText(Directory.GetFiles(informes).Single()))
            ' The IP field carries a GUID.
            Assert.True(Guid.TryParse(CStr(informe("IP")), Nothing), CStr(informe("IP")))
            Assert.Equal(Date.Now.ToString("yyyy-MM-dd"), CStr(informe("fecha")).Substring(0, 10))
            ' For example, an earlier count of 4 must be reported as 5, and a missing count as 1.
            Assert.Equal(If(before Is Nothing, 0, CInt(before)) + 1, CInt(informe("usage")("tabiqueria")))

            ' Sent: the counts start again; the next use, a day not yet passed, is only counted.
            limite = DateTime.Now.AddSeconds(10)
            ' Waits until the stats file parses with an empty usage object, which shows the counts
            ' were reset after sending.
            While (Usage() Is Nothing OrElse Usage().HasValues) AndAlso DateTime.Now < limite
                Threading.Thread.Sleep(100)
            End While
            ' The last report was just made, so this use is only counted and no second report is
            ' sent; the final check confirms it.
            StatsManager.Report(StatsManager.TABIQUERIA, "http://127.0.0.1:8765/stats")
            limite = DateTime.Now.AddSeconds(10)
            usado = Nothing
            ' Polls until the tabiqueria count appears, for at most 10 seconds.
            While (usado Is Nothing OrElse usado("tabiqueria") Is Nothing) AndAlso DateTime.Now < limite
                Threading.Thread.Sleep(100)
                usado = Usage()
            End While
            ' Exactly one use is counted: the one just recorded.
            Assert.Equal("{""tabiqueria"":1}", usado.ToString(Newtonsoft.Json.Formatting.None))
            Assert.Single(Directory.GetFiles(informes))
        Finally
            StopServer(server)
            Directory.Delete(served, True)
        End Try
    End Sub
End Class
