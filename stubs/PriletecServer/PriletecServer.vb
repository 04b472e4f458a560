' Stand-in for the Priletec update and statistics server: serves a folder's files to
' Cmd_Actualizaciones / FrmUpdater and stores the usage reports StatsManager posts.
'
'   PriletecServer.exe <port> <folder> [<revision>]
'
'   GET  /update/0          the data revision as a JSON string ("2" by default)
'   GET  /update            JSON list of the folder's files (RelativePath, ModifiedDate, FileSize)
'   GET  /files/<path>      the bytes of <folder>/<path>
'   POST /stats             the body is stored in <folder>/_estadisticas/ and printed
Module PriletecServer

    Const CARPETA_ESTADISTICAS As String = "_estadisticas"

    Private carpeta As String
    Private revision As String = "2"
    Private informes As Integer = 0

    Sub Main(args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("Uso: PriletecServer.exe <puerto> <carpeta> [<revisión>]")
            Environment.Exit(2)
        End If

        Dim puerto As Integer = Integer.Parse(args(0))
        carpeta = Path.GetFullPath(args(1)).TrimEnd(Path.DirectorySeparatorChar)
        If args.Length > 2 Then revision = Integer.Parse(args(2)).ToString()
        If Not Directory.Exists(carpeta) Then
            Console.Error.WriteLine("No existe la carpeta " & carpeta)
            Environment.Exit(2)
        End If

        Dim prefijo As String = "http://127.0.0.1:" & puerto & "/"
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefijo)
        listener.Start()
        Console.WriteLine("PriletecServer escuchando en " & prefijo & " (update, files, stats) carpeta " & carpeta & " revisión " & revision)

        Do
            Dim contexto As HttpListenerContext = listener.GetContext()
            Try
                Atender(contexto)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
                Try
                    contexto.Response.Abort()
                Catch
                End Try
            End Try
        Loop
    End Sub

    Private Sub Atender(contexto As HttpListenerContext)
        Dim peticion As HttpListenerRequest = contexto.Request
        Dim ruta As String = Uri.UnescapeDataString(peticion.Url.AbsolutePath).TrimEnd("/"c)

        If peticion.HttpMethod = "GET" AndAlso ruta = "/update/0" Then
            Responder(contexto.Response, 200, "application/json", Encoding.UTF8.GetBytes("""" & revision & """"))

        ElseIf peticion.HttpMethod = "GET" AndAlso ruta = "/update" Then
            Responder(contexto.Response, 200, "application/json", Encoding.UTF8.GetBytes(ListaFicheros()))

        ElseIf peticion.HttpMethod = "GET" AndAlso ruta.StartsWith("/files/") Then
            Dim relativa As String = ruta.Substring("/files/".Length).Replace("/"c, Path.DirectorySeparatorChar)
            Dim fichero As String = Path.GetFullPath(Path.Combine(carpeta, relativa))
            If fichero.StartsWith(carpeta & Path.DirectorySeparatorChar) AndAlso File.Exists(fichero) Then
                Responder(contexto.Response, 200, "application/octet-stream", File.ReadAllBytes(fichero))
            Else
                Responder(contexto.Response, 404, "text/plain", Encoding.UTF8.GetBytes("No encontrado"))
            End If

        ElseIf peticion.HttpMethod = "POST" AndAlso ruta = "/stats" Then
            Dim informe As String
            Using lector As New StreamReader(peticion.InputStream, Encoding.UTF8)
                informe = lector.ReadToEnd()
            End Using
            Dim carpetaInformes As String = Path.Combine(carpeta, CARPETA_ESTADISTICAS)
            Directory.CreateDirectory(carpetaInformes)
            informes += 1
            Dim nombre As String = "informe-" & Date.Now.ToString("yyyyMMdd-HHmmss", CultureInfo.InvariantCulture) & "-" & informes & ".json"
            File.WriteAllText(Path.Combine(carpetaInformes, nombre), informe)
            Console.WriteLine("Informe de uso recibido (" & nombre & "): " & informe)
            Responder(contexto.Response, 200, "text/plain", Encoding.UTF8.GetBytes("OK"))

        Else
            Responder(contexto.Response, 404, "text/plain", Encoding.UTF8.GetBytes("No encontrado"))
        End If
    End Sub

    ' Paths relative to the folder with this platform's separator, as FrmUpdater.FilesInFolder
    ' builds them, so that CompareFilelist matches them; dates in local time without offset.
    Private Function ListaFicheros() As String
        Dim lista As New List(Of Dictionary(Of String, Object))
        Dim excluida As String = Path.Combine(carpeta, CARPETA_ESTADISTICAS) & Path.DirectorySeparatorChar
        For Each fichero As String In Directory.GetFiles(carpeta, "*", SearchOption.AllDirectories)
            If fichero.StartsWith(excluida) Then Continue For
            Dim entrada As New Dictionary(Of String, Object)
            entrada("RelativePath") = fichero.Substring(carpeta.Length + 1)
            entrada("ModifiedDate") = File.GetLastWriteTime(fichero).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
            entrada("FileSize") = New FileInfo(fichero).Length
            lista.Add(entrada)
        Next
        Return New JavaScriptSerializer().Serialize(lista)
    End Function

    Private Sub Responder(respuesta As HttpListenerResponse, estado As Integer, tipo As String, cuerpo As Byte())
        respuesta.StatusCode = estado
        respuesta.ContentType = tipo
        respuesta.ContentLength64 = cuerpo.Length
        respuesta.OutputStream.Write(cuerpo, 0, cuerpo.Length)
        respuesta.OutputStream.Close()
    End Sub

End Module
