Imports System.IO
Imports Autodesk.Revit.UI
Imports BIMControlesPriletec.BIMUtilidades
Imports ZenvaLin

' The commands that are not CTE searches, each started as Revit does (Ui.RunCommand: the manifest,
' OnStartup, the class created by its name, Execute), checked by what they open, show, hand to
' Process.Start or change in the model.
Public Class CommandTests

    ''' <summary>
    ''' The about box, which Cmd_DesingAdoquines and Cmd_Muralit (off the ribbon) open too.
    ''' </summary>
    <Theory>
    <InlineData("Cmd_Acerca")>
    <InlineData("Cmd_DesingAdoquines")>
    <InlineData("Cmd_Muralit")>
    Public Sub AboutBoxOpens(comando As String)
        Dim enlace = ""
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Acerca)(Sub(f)
                                                            enlace = f.paginaweb.Text
                                                            f.Close()
                                                        End Sub)))
        Dim host = Ui.RunCommand(comando)
        Assert.Equal("www.priletec.es", enlace)
        Assert.Equal(Result.Succeeded, host.CommandResult)
    End Sub

    ''' <summary>
    ''' Process.Start of a web or mailto address fails on this Mono; the command got as far as
    ''' handing the address it read to it.
    ''' </summary>
    <Theory>
    <InlineData("Cmd_Termoarcilla", Datas.PriletecInfo.URL_TERMOARCILLA, "https://www.termoarcilla.example")>
    <InlineData("Cmd_Conarquitectura", Datas.PriletecInfo.URL_CONARQUITECTURA, "https://www.conarquitectura.example")>
    <InlineData("Cmd_Sugerencias", Datas.PriletecInfo.EMAIL, "soporte@priletec.example")>
    Public Sub AddressGoesToProcessStart(comando As String, clave As Datas.PriletecInfo, direccion As String)
        Dim host = Ui.RunCommand(comando)
        Assert.IsType(Of ComponentModel.Win32Exception)(host.CommandException)
        Dim llamadas = host.CommandException.StackTrace
        Assert.Matches("Process\.Start ?\((System\.)?String fileName\)[^\n]*\n\s*at ZenvaLin\.RevitAddin\." & comando & "\.Execute", llamadas)
        Assert.Equal(direccion, New Datas().GetPriletecInfo(clave))
    End Sub

    <Fact>
    Public Sub DocumentacionTecnicaShowsThePage()
        Dim tamano As Size
        Ui.Run(Sub() Ui.Answer(Function(f)
                                   If Not f.Controls.OfType(Of WebBrowser)().Any() Then Return False
                                   tamano = f.Size
                                   f.Close()
                                   Return True
                               End Function))
        Dim host = Ui.RunCommand("Cmd_DocumentacionTecnica")
        Assert.Equal(New Size(800, 800), tamano)
        Assert.Equal(Result.Succeeded, host.CommandResult)
    End Sub

    <Fact>
    Public Sub MurosCargaShowsItsNotice()
        Dim titulo = ""
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of AvisoMurosCarga)(Sub(f)
                                                                 titulo = f.Text
                                                                 f.ButtonClose.PerformClick()
                                                             End Sub)))
        Dim host = Ui.RunCommand("Cmd_MurosCarga")
        Assert.Equal("HERRAMIENTA MUROS DE CARGA", titulo)
        Assert.Equal(Result.Succeeded, host.CommandResult)
    End Sub

    ''' <summary>
    ''' Silensis is started from the folder its installer wrote in the registry.
    ''' </summary>
    <Fact>
    Public Sub SilensisStartsTheInstalledTool()
        Const clave = "Software\Microsoft\Windows\CurrentVersion\Uninstall\{455CF89D-94E9-4525-8A8D-574CC9E33C31}_is1"
        Dim carpeta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Dim marca = Path.Combine(carpeta, "arrancado")
        Dim visor = Path.Combine(carpeta, "Visor Silensis.exe")
        Directory.CreateDirectory(carpeta)
        File.WriteAllText(visor, "#!/bin/sh" & vbLf & "touch '" & marca & "'" & vbLf)
        Process.Start("chmod", "+x """ & visor & """").WaitForExit()
        Try
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey(clave).SetValue("InstallLocation", carpeta & Path.DirectorySeparatorChar)
            Dim host = Ui.RunCommand("Cmd_Silensis")
            Assert.Equal(Result.Succeeded, host.CommandResult)
            Dim limite = DateTime.Now.AddSeconds(10)
            While Not File.Exists(marca) AndAlso DateTime.Now < limite
                Threading.Thread.Sleep(100)
            End While
            Assert.True(File.Exists(marca), "Visor Silensis.exe was not started")
        Finally
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(clave, False)
            Directory.Delete(carpeta, True)
        End Try
    End Sub

    ''' <summary>
    ''' A command kept off the ribbon: it only takes the command data.
    ''' </summary>
    <Fact>
    Public Sub StructuraLeavesTheModel()
        Dim host = Ui.RunCommand("Cmd_Structura")
        Assert.Equal(Result.Succeeded, host.CommandResult)
        Dim doc = host.Application.ActiveUIDocument.Document
        Assert.Equal(16, New Autodesk.Revit.DB.FilteredElementCollector(doc).OfClass(GetType(Autodesk.Revit.DB.Element)).ToElements().Count)
    End Sub

    <Fact>
    Public Sub CargarModeloOpensTheReferenceBuilding()
        Dim pregunta = ""
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_CargaModelo)(Sub(f)
                                                                 pregunta = f.Mensaje.Text
                                                                 Ui.Click(f.BtnCargar)
                                                             End Sub)))
        Dim host = Ui.RunCommand("Cmd_CargarModelo")
        Assert.Contains("edificio de referencia", pregunta)
        Assert.Equal(Result.Succeeded, host.CommandResult)
        Dim abierto = host.Application.ActiveUIDocument.Document.PathName.Replace("\", "/")
        Assert.Equal(Path.Combine(Ui.AddinFolder, "models", "EdificioReferencia19.rvt"), Path.GetFullPath(Path.Combine("/", abierto)))
    End Sub

    ''' <summary>
    ''' A Revit version with no reference building in the add-in folder: the error names the file.
    ''' </summary>
    <Fact>
    Public Sub CargarModeloWithoutTheVersionsModelSaysSo()
        Dim textos As New List(Of String)
        Dim ajustes = HostSettings()
        ajustes.Add("RevitVersion", "2020")
        Try
            Ui.Run(Sub() Ui.Answer(Ui.MessageBox("No se ha encontrado el fichero del edificio de referencia", textos)))
            Dim host = Ui.RunCommand("Cmd_CargarModelo")
            Assert.Equal("2020", host.Application.Application.VersionNumber)
            Assert.Equal(Result.Succeeded, host.CommandResult)
        Finally
            ajustes.Remove("RevitVersion")
        End Try
        Assert.EndsWith("models\EdificioReferencia20.rvt", Assert.Single(textos))
    End Sub

    <Fact>
    Public Sub FavoritosCreatesTheChosenFavourite()
        Const familia = "Cubierta inclinada teja ventilada"
        FavoritoUsuario.Add(TypeObject.Cubiertas, familia)
        Dim listados As New List(Of String)
        Try
            Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Favoritos)(Sub(f) CrearFavorito(f, listados))))
            Dim host = Ui.RunCommand("Cmd_Favoritos")
            Assert.Equal(Result.Succeeded, host.CommandResult)
            Assert.Equal({familia}, listados)
            Assert.NotNull(host.PlacedElement)
            Assert.Equal(familia, host.Application.ActiveUIDocument.Document.GetElement(host.PlacedElement.GetTypeId()).Name)
        Finally
            FavoritoUsuario.Remove(TypeObject.Cubiertas, familia)
        End Try
    End Sub

    ''' <summary>
    ''' The finder's Favoritos button opens the favourites; the one chosen there is inserted.
    ''' </summary>
    <Fact>
    Public Sub BuscadorInsertsAFavouriteChosenFromIt()
        Const familia = "Cubierta inclinada teja ventilada"
        FavoritoUsuario.Add(TypeObject.Cubiertas, familia)
        Dim listados As New List(Of String)
        Try
            ' The click opens a modal window: it is made once the answer has returned.
            Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Buscador)(Sub(f) f.BeginInvoke(New Action(AddressOf f.Favoritos.PerformClick))),
                                   Ui.Window(Of Hys_Favoritos)(Sub(f) CrearFavorito(f, listados))))
            Dim host = Ui.RunCommand("Cmd_BuscadorGeneral")
            Assert.Equal(Result.Succeeded, host.CommandResult)
            Assert.Equal({familia}, listados)
            Assert.NotNull(host.PlacedElement)
            Assert.Equal(familia, host.Application.ActiveUIDocument.Document.GetElement(host.PlacedElement.GetTypeId()).Name)
        Finally
            FavoritoUsuario.Remove(TypeObject.Cubiertas, familia)
        End Try
    End Sub

    ''' <summary>
    ''' Records the favourites listed, then, as the user does, clicks the first and CREAR NUEVA
    ''' (the pointer passes over the button before the click).
    ''' </summary>
    Private Shared Sub CrearFavorito(f As Hys_Favoritos, listados As List(Of String))
        Dim lista = f.PimListaFamiliasFavoritas.ItemsSelected
        listados.AddRange(lista.Select(Function(i) i.getProperty("FAMILIA")))
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(BIMControlesPriletec.PIMItemFamilia).GetMethod("ClickControl", flags).Invoke(lista(0), {lista(0), EventArgs.Empty})
        f.CrearNuevo.GetType().GetMethod("titulo_MouseMove", flags).Invoke(f.CrearNuevo, {f.CrearNuevo, New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)})
        Ui.Click(f.CrearNuevo)
    End Sub

    ''' <summary>
    ''' The host's settings (its Revit version is RevitVersion): the appSettings of the running
    ''' configuration, reached through Mono's configuration system.
    ''' </summary>
    Private Shared Function HostSettings() As Object
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
        Dim gestor = Type.GetType("System.Configuration.ConfigurationManager, System.Configuration, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", True)
        Dim sistema = gestor.GetProperty("ConfigurationSystem", flags).GetValue(Nothing)
        Return sistema.GetType().GetProperty("Configuration", flags).GetValue(sistema).AppSettings.Settings
    End Function

End Class
