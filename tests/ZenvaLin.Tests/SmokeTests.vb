Imports ZenvaLin
Public Class SmokeTests
    <Fact>
    Public Sub TabiquesOpens()
        Dim n = 0
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Tabiqueria)(Sub(f)
                                                                n = f.PimListaFamilias.Controls.Count
                                                                f.Close()
                                                            End Sub)))
        Dim host = Ui.RunCommand("Cmd_CTETabiques")
        Assert.True(n > 0, "items " & n)
        Assert.Equal(Autodesk.Revit.UI.Result.Succeeded, host.CommandResult)
    End Sub
End Class
