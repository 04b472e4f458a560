' Stand-in for the Revit program: it plays Revit's part for an add-in and no more. See RevitHost.

Public Module Program

    ''' <summary>
    ''' Revit.exe &lt;manifest.addin&gt; &lt;model file&gt; [&lt;full command class name&gt;].
    ''' Exits with 0 when the host ran to its end, 1 when it could not (wrong command line, or a
    ''' manifest, add-in or model file it cannot read).
    ''' </summary>
    <STAThread>
    Public Function Main(args As String()) As Integer
        Try
            RevitHost.Run(args)
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
    End Function

End Module
