Imports System.IO
Imports System.Threading
Imports System.Collections.Concurrent

' Test helpers: the add-in's commands run on one STA thread, as in Revit, started through the
' Revit host stand-in; the dialogs they open are answered as a user would.
Public Module Ui
    Private ReadOnly trabajos As New BlockingCollection(Of Action)
    Private hilo As Thread

    ' The add-in folder: the tests' output folder, where the build copies ZenvaLin.dll, its
    ' manifest and its data.
    Public ReadOnly Property AddinFolder As String = Path.GetDirectoryName(GetType(Ui).Assembly.Location)

    ''' <summary>
    ''' Runs the action on the UI thread and waits for it; its exception is thrown here.
    ''' </summary>
    Public Sub Run(accion As Action)
        ' The add-in finds its folder from its assembly's path taken relative to "/".
        Environment.CurrentDirectory = "/"
        SyncLock trabajos
            If hilo Is Nothing Then
                hilo = New Thread(Sub()
                                      For Each trabajo In trabajos.GetConsumingEnumerable()
                                          trabajo()
                                      Next
                                  End Sub)
                hilo.SetApartmentState(ApartmentState.STA)
                hilo.IsBackground = True
                hilo.Start()
            End If
        End SyncLock
        Dim fallo As Exception = Nothing
        Using hecho As New ManualResetEventSlim
            trabajos.Add(Sub()
                             Try
                                 accion()
                             Catch ex As Exception
                                 fallo = ex
                             Finally
                                 hecho.Set()
                             End Try
                         End Sub)
            If Not hecho.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The UI thread did not finish.")
        End Using
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString(), fallo)
        If Unanswered IsNot Nothing Then
            Dim abiertas = Unanswered
            Unanswered = Nothing
            Throw New Exception("A window waited for an answer: " & abiertas)
        End If
    End Sub

    ''' <summary>
    ''' Answers the windows that open, in order: each answer waits for the first shown window its
    ''' test accepts, then acts on it (a click, a choice, closing it). Call before what opens them.
    ''' A window left unanswered for a minute is closed, and the test that waits on it fails.
    ''' </summary>
    Public Sub Answer(ParamArray respuestas As Func(Of Form, Boolean)())
        Dim pendientes As New Queue(Of Func(Of Form, Boolean))(respuestas)
        Dim vistos As New HashSet(Of Form)
        Dim limite = DateTime.Now.AddMinutes(1)
        Dim reloj As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler reloj.Tick, Sub()
                                   Dim abiertas = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
                                   If pendientes.Count = 0 Then
                                       reloj.Stop()
                                   ElseIf DateTime.Now > limite Then
                                       reloj.Stop()
                                       Unanswered = String.Join(", ", abiertas.Select(Function(f) f.GetType().Name & " " & If(MessageText(f), f.Text)))
                                       For Each f In Enumerable.Reverse(abiertas)
                                           f.Close()
                                       Next
                                   Else
                                       For Each f In abiertas
                                           If Not vistos.Contains(f) AndAlso pendientes.Peek()(f) Then
                                               vistos.Add(f)
                                               pendientes.Dequeue()
                                               Exit For
                                           End If
                                       Next
                                   End If
                               End Sub
        reloj.Start()
    End Sub

    ''' <summary>
    ''' What was open when an answer waited too long; Run fails with it.
    ''' </summary>
    Private Unanswered As String

    ''' <summary>
    ''' An answer for a window of type T: runs the action on it and accepts it.
    ''' </summary>
    Public Function Window(Of T As Form)(accion As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   If Not TypeOf f Is T Then Return False
                   accion(DirectCast(f, T))
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' An answer for a message box whose text contains the words: records its text and answers
    ''' with the result given.
    ''' </summary>
    Public Function MessageBox(palabras As String, textos As List(Of String), Optional respuesta As DialogResult = DialogResult.OK) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim texto = MessageText(f)
                   If texto Is Nothing OrElse Not texto.Contains(palabras) Then Return False
                   textos.Add(texto)
                   f.DialogResult = respuesta
                   f.Close()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' The text of a Windows Forms message box, or Nothing when the form is not one.
    ''' </summary>
    Public Function MessageText(f As Form) As String
        Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If campo Is Nothing Then Return Nothing
        Return CStr(campo.GetValue(f))
    End Function

    ''' <summary>
    ''' Clicks a control of the project's own (PIMButton, PIMButtonAction...) as the user does:
    ''' through the label that takes its clicks.
    ''' </summary>
    Public Sub Click(control As Control)
        Dim metodo = control.GetType().GetMethod("titulo_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        metodo.Invoke(control, {control, EventArgs.Empty})
    End Sub

    ' A new empty folder under the temporary folder.
    Public Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "zenvalin-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Starts a command as Revit does: through the host stand-in, with the add-in's manifest, a
    ''' copy of the model file and the command's class name. Picks are read from the input given.
    ''' </summary>
    Public Function RunCommand(comando As String, Optional modelo As String = "models\EdificioReferencia19.rvt", Optional picks As String = "") As Revit.RevitHost
        Dim copia = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".rvt")
        File.Copy(Path.Combine(AddinFolder, modelo.Replace("\", Path.DirectorySeparatorChar)), copia)
        Dim host As Revit.RevitHost = Nothing
        Console.SetIn(New StringReader(picks))
        Run(Sub() host = Revit.RevitHost.Run({Path.Combine(AddinFolder, "ZenvaLin.addin"), copia, "ZenvaLin.RevitAddin." & comando}))
        Return host
    End Function
End Module
