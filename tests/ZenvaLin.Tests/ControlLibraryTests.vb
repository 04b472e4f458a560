Imports System.IO
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades

' The rules the control library's jobs rest on: the updater's file lists, the add-in's data
' files and the favourites kept in the registry.
Public Class ControlLibraryTests

    ''' <summary>
    ''' The server list is compared with the folder's own files: an entry is offered when its
    ''' relative path is missing locally or its write time is newer than the local copy's, and an
    ''' entry with an equal time is not offered.
    ''' </summary>
    <Fact>
    Public Sub UpdaterOffersNewerAndMissingFilesOnly()
        Dim local = NewFolder()
        Directory.CreateDirectory(Path.Combine(local, "datas"))
        File.WriteAllText(Path.Combine(local, "datas", "a.csv"), "a")
        File.WriteAllText(Path.Combine(local, "datas", "b.csv"), "b")
        ' Both local files get the same fixed write time, so the server list's times alone decide
        ' which entries count as newer.
        File.SetLastWriteTime(Path.Combine(local, "datas", "a.csv"), New DateTime(2019, 1, 1))
        File.SetLastWriteTime(Path.Combine(local, "datas", "b.csv"), New DateTime(2019, 1, 1))

        ' FilesInFolder gives paths relative to the folder it is given, joined with the platform
        ' separator; they are sorted before comparing so the check does not depend on the
        ' enumeration order.
        Dim localFiles = FrmUpdater.FilesInFolder(local)
        Dim sep = Path.DirectorySeparatorChar
        Assert.Equal(New String() {"datas" & sep & "a.csv", "datas" & sep & "b.csv"}, localFiles.ToArray().Select(Function(f) f.RelativePath).OrderBy(Function(p) p).ToArray())

        Dim remote As New FileCollection
        ' The four cases: A.CSV newer than the local a.csv, b.csv with the same time as the local
        ' one, c.csv older but absent locally, and the model file that is dropped next.
        remote.Add("DATAS" & sep & "A.CSV", New DateTime(2019, 6, 1), 1)
        remote.Add("datas" & sep & "b.csv", New DateTime(2019, 1, 1), 1)
        remote.Add("datas" & sep & "c.csv", New DateTime(2018, 1, 1), 1)
        remote.Add("models" & sep & "Edificio18.rvt", New DateTime(2018, 1, 1), 1)

        ' RemoveFiles drops the entries named in the list; it matches "Edificio18.rvt" to
        ' "edificio18.rvt" here despite the different case.
        remote = FrmUpdater.RemoveFiles(remote, New List(Of String) From {"models" & sep & "edificio18.rvt"})
        ' A.CSV is offered as newer and keeps the server's spelling; c.csv is offered because it
        ' is missing locally, although it is older; b.csv is not offered.
        Dim changed = FrmUpdater.CompareFilelist(localFiles, remote)
        Assert.Equal(New String() {"DATAS" & sep & "A.CSV", "datas" & sep & "c.csv"}, changed.ToArray().Select(Function(f) f.RelativePath).OrderBy(Function(p) p).ToArray())

        ' An empty add-in folder or an empty server list offers nothing.
        Assert.Equal(0, FrmUpdater.CompareFilelist(New FileCollection, remote).Count())
    End Sub

    <Fact>
    Public Sub DataFilesOfTheAddinFolder()
        ' Datas reads below the datas folder of PathAddinRevit, so a fresh folder keeps these
        ' reads apart from the real add-in's files.
        Dim datos As New Datas With {.PathAddinRevit = NewFolder()}
        Dim folder = Path.Combine(datos.PathAddinRevit, "datas")
        Directory.CreateDirectory(Path.Combine(folder, "Forjados"))

        ' webPriletec.json: a missing file or key reads "".
        Assert.Equal("", datos.GetPriletecInfo(Datas.PriletecInfo.EMAIL))
        ' The key names in the JSON are the names of the PriletecInfo members, EMAIL here.
        File.WriteAllText(Path.Combine(folder, "webPriletec.json"), "{""EMAIL"":""a@b.example""}")
        Assert.Equal("a@b.example", datos.GetPriletecInfo(Datas.PriletecInfo.EMAIL))
        Assert.Equal("", datos.GetPriletecInfo(Datas.PriletecInfo.URL_UPDATE_ROOT))

        ' CSV: headers trimmed and upper-cased, cells trimmed; a missing file is Nothing.
        File.WriteAllText(Path.Combine(folder, "Forjados", "f.csv"), "Unique Ref ; Name" & vbLf & " R1 ; Forjado A " & vbLf & "R2;Forjado B")
        ' readExcelFile looks in the category's subfolder (Forjados), splits on ';' and keys each
        ' row's cells by its column's header; the header line is not a row, so two rows remain.
        Dim filas = datos.readExcelFile(TypeObject.Forjados, "f.csv")
        Assert.Equal(2, filas.Count)
        Assert.Equal("R1", filas(0)("UNIQUE REF"))
        Assert.Equal("Forjado A", filas(0)("NAME"))
        Assert.Null(datos.readExcelFile(TypeObject.Forjados, "none.csv"))
    End Sub

    <Fact>
    Public Sub FavouritesAreKeptPerCategory()
        ' A name made unique by a GUID cannot meet the user's own favourites in the shared
        ' registry store, and the test removes it at the end.
        Dim nombre = "Favorito " & Guid.NewGuid().ToString("N")
        Assert.False(FavoritoUsuario.isFavorito(TypeObject.Cubiertas, nombre))
        FavoritoUsuario.Add(TypeObject.Cubiertas, nombre)
        Assert.True(FavoritoUsuario.isFavorito(TypeObject.Cubiertas, nombre))
        ' The same name under another category is not a favourite: membership is kept per
        ' TypeObject.
        Assert.False(FavoritoUsuario.isFavorito(TypeObject.Fachadas, nombre))
        FavoritoUsuario.Remove(TypeObject.Cubiertas, nombre)
        Assert.False(FavoritoUsuario.isFavorito(TypeObject.Cubiertas, nombre))
    End Sub

    <Fact>
    Public Sub DecimalSeparatorIsTheCommaWhenThereIsOne()
        ' GetDecimalFormat chooses the format from the text itself, so "12,5" and "12.5" both
        ' parse to 12.5 whatever the thread's culture.
        Assert.Equal(12.5F, Convert.ToSingle("12,5", Filtrados.GetDecimalFormat("12,5")))
        Assert.Equal(12.5F, Convert.ToSingle("12.5", Filtrados.GetDecimalFormat("12.5")))
    End Sub

    <Fact>
    Public Sub FavouritesSectionKeepsItsListWhileHidden()
        Dim vistos As New List(Of String)
        Ui.Run(Sub()
                   Using f As New Form, seccion As New PIMFavoritosSeccion
                       f.Controls.Add(seccion)
                       seccion.SetFavorites(New List(Of BasicSolution) From {New BasicSolution("A", "a"), New BasicSolution("B", "b")})
                       f.Show()
                       ' Removing the last of the two items (B) through its own button, as a user
                       ' does, leaves only A.
                       seccion.PanelItems.Controls.OfType(Of PIMFavoritosItem)().Last().ButtonRemove.PerformClick()
                       vistos.Add(String.Join(",", seccion.GetFavorites().Select(Function(b) b.referencia)))
                       ' Closing hides the form before its favourites are read.
                       f.Hide()
                       vistos.Add(String.Join(",", seccion.GetFavorites().Select(Function(b) b.referencia)))
                   End Using
               End Sub)
        Assert.Equal({"A", "A"}, vistos)
    End Sub

    <Fact>
    Public Sub PairWithoutSeparatorHasAnEmptySecond()
        Dim par As KeyValuePair(Of String, String) = Nothing
        ' On the UI thread: Mono posts every form's async completions (the updater's downloads)
        ' to the thread that made the first control, and a test thread runs no message loop.
        Ui.Run(Sub()
                   ' A text with no separator gives that text as the key and an empty value; the
                   ' call does not fail.
                   Using combo As New PairComboBox With {.Text = "45"}
                       par = combo.GetSelectedPair()
                   End Using
               End Sub)
        Assert.Equal(New KeyValuePair(Of String, String)("45", ""), par)
    End Sub

End Class
