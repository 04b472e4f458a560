Imports System.IO
Imports ZenvaLin
Imports BIMControlesPriletec
Imports Autodesk.Revit.DB

' The CTE commands of Tabiqueria, Medianerias and Adoquines, each started through the host: the
' form loads its catalogue, a characteristic and a CTE requirement narrow it, and CREATE, CHANGE
' and the bulk replace act on a small model of the test's own.
Public Class CategoryTests2

    <Fact>
    Public Sub Tabiqueria()
        Dim vistos As New List(Of String)
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Tabiqueria)(
            Sub(f)
                vistos.Add(Refs(f.PimListaFamilias))
                ' SI: "Separación entre viviendas" alone asks EI of at least the fixed 60, also when
                ' a user EI range is merged with it; h > 28 m (120) is for sector delimitation.
                Marcar(f.PimCteSI)
                f.SI_Altura_Evacuacion.SelectedItem = "h > 28 m"
                f.SI_Separacion.Checked = True
                Dim filtroEI = f.PanelFiltros.Controls.OfType(Of PIMFiltro)().First(Function(p) p.Id.ToUpper() = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI")
                filtroEI.Checked = True
                vistos.Add(f.cteSI_valorEI.Text & ": " & Refs(f.PimListaFamilias))
                filtroEI.Checked = False
                Marcar(f.PimCteSI)
                f.H_TipoEdificio.Checked = True
                vistos.Add(f.C_TipoEdificio.Text & ": " & Refs(f.PimListaFamilias))
                ' HE: U at most the CTE-HE value of the wall type and zone (Tabiquería interior, E: 1.20).
                Marcar(f.PimCteHE)
                f.HE_Zona_Climatica.SelectedItem = "E"
                vistos.Add(f.cteHE_valorHE.Text & ": " & Refs(f.PimListaFamilias))
                Pulsar(f.CrearNuevo)
            End Sub)))
        Dim host = Ui.RunCommand("Cmd_CTETabiques", Modelo())
        Assert.Equal({"TAB-01,TAB-02,TAB-03,TAB-04,TAB-05", "EI (min) ≥ 120: TAB-02,TAB-03,TAB-04,TAB-05", "Residencial: TAB-01,TAB-03,TAB-04", "U (W/m²K) ≤ 1.20: TAB-03"}, vistos)
        Assert.Equal(Autodesk.Revit.UI.Result.Succeeded, host.CommandResult)
        Assert.Equal("Priletec Separadora LHD 7 + LHD 7", host.PlacedElement?.Name)

        host = Cambiar(Of Hys_Tabiqueria)("Cmd_CTETabiques", Function(f) f.SustituirManual, "10" & vbLf & "12" & vbLf & vbLf)
        Assert.Equal({"Priletec Tabique LHD 7", "Muro genérico", "Priletec Tabique LHD 7"}, Tipos(host, 10, 11, 12))

        Dim mensajes As New List(Of String)
        host = Sustituir(Of Hys_Tabiqueria)("Cmd_CTETabiques", Function(f) f.SustituirAuto, Function(f) f.PanelFamilia, "Muro genérico", mensajes)
        Assert.Equal({"Debe seleccionar la familia a sustituir.", "La solución Priletec elegida ha sido aplicada a [2] tabiques de su proyecto."}, mensajes)
        Assert.Equal({"Priletec Tabique LHD 7", "Priletec Tabique LHD 7", "Tabique genérico"}, Tipos(host, 10, 11, 12))
    End Sub

    <Fact>
    Public Sub Medianerias()
        Dim vistos As New List(Of String)
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Medianerias)(
            Sub(f)
                vistos.Add(Refs(f.PimListaFamilias))
                f.H_NumeroHojas.Checked = True
                vistos.Add(f.C_NumeroHojas.Text & ": " & Refs(f.PimListaFamilias))
                ' SI: a load-bearing party wall needs R of at least the CTE-SI value (Residencial
                ' Vivienda, sobre rasante, h ≤ 15 m: 60).
                Marcar(f.PimCteSI)
                f.H_MedianeriaSustentante.Checked = True
                vistos.Add(f.cteSI_ValorR.Text & ": " & Refs(f.PimListaFamilias))
                ' HE with a user U range, on a machine with a decimal comma: U at most 0.80 (zone A),
                ' which SIST_ME01-A1 reaches by its insulation.
                Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
                Marcar(f.PimCteHE)
                Dim filtroU = f.PanelFiltros.Controls.OfType(Of PIMFiltro)().First(Function(p) p.Id.ToUpper() = "PRESTACIONES - U (W/M2K)")
                filtroU.Checked = True
                vistos.Add(f.cteHE_ValorHE.Text & ": " & Refs(f.PimListaFamilias))
                filtroU.Checked = False
                Marcar(f.PimCteHE)
                Threading.Thread.CurrentThread.CurrentCulture = cultura
                Pulsar(f.CrearNuevo)
            End Sub)))
        Dim host = Ui.RunCommand("Cmd_CTEMedianerias", Modelo())
        Assert.Equal({"SIST_ME01-A1,SIST_ME02-A2,SIST_ME03-B3,SIST_ME03-B4", "1: SIST_ME01-A1,SIST_ME03-B4", "R (min) ≥ 60: SIST_ME01-A1", "U (W/m²K) ≤ 0.80: SIST_ME01-A1"}, vistos)
        Assert.Equal(Autodesk.Revit.UI.Result.Succeeded, host.CommandResult)
        Assert.Equal("Priletec Medianera Bloque 24", host.PlacedElement?.Name)

        host = Cambiar(Of Hys_Medianerias)("Cmd_CTEMedianerias", Function(f) f.SustituirManual, "11" & vbLf & vbLf)
        Assert.Equal({"Muro genérico", "Priletec Medianera Bloque 24", "Tabique genérico"}, Tipos(host, 10, 11, 12))

        Dim mensajes As New List(Of String)
        host = Sustituir(Of Hys_Medianerias)("Cmd_CTEMedianerias", Function(f) f.SustituirAuto, Function(f) f.PanelFamilia, "Muro genérico", mensajes)
        Assert.Equal({"Debe seleccionar la familia a sustituir.", "La solución Priletec elegida ha sido aplicada a [2] medianerias de su proyecto."}, mensajes)
        Assert.Equal({"Priletec Medianera Bloque 24", "Priletec Medianera Bloque 24", "Tabique genérico"}, Tipos(host, 10, 11, 12))
    End Sub

    <Fact>
    Public Sub Adoquines()
        Dim vistos As New List(Of String)
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Adoquines)(
            Sub(f)
                vistos.Add(Refs(f.PimListaFamilias))
                f.H_Tipo.Checked = True
                vistos.Add(f.C_Tipo.Text & ": " & Refs(f.PimListaFamilias))
                ' SUA: the floor needs a class of at least the CTE-SUA value; ADQ-01 is of class 2.
                Marcar(f.PimCteSua)
                f.SUA_CaracteristicasSuelo.SelectedItem = "Zonas exteriores"
                vistos.Add(f.cteSUA_ValorSUA.Text & ": " & Refs(f.PimListaFamilias))
                f.SUA_CaracteristicasSuelo.SelectedItem = "Zonas interiores secas"
                f.SUA_LocalizacionSuelo.SelectedItem = "Pendiente menor que el 6%"
                vistos.Add(f.cteSUA_ValorSUA.Text & ": " & Refs(f.PimListaFamilias))
                Pulsar(f.CrearNuevo)
            End Sub)))
        Dim host = Ui.RunCommand("Cmd_CTEAdoquines", Modelo())
        Assert.Equal({"ADQ-02,ADQ-01,ADQ-04,ADQ-03", "Peatonal: ADQ-02,ADQ-01", "Clase = 3: ADQ-02", "Clase = 1: ADQ-02,ADQ-01"}, vistos)
        Assert.Equal(Autodesk.Revit.UI.Result.Succeeded, host.CommandResult)
        Assert.Equal("Priletec Adoquín Marrón 20x10x5", host.PlacedElement?.Name)

        host = Cambiar(Of Hys_Adoquines)("Cmd_CTEAdoquines", Function(f) f.SustituirManual, "21" & vbLf & vbLf)
        Assert.Equal({"Pavimento genérico", "Priletec Adoquín Marrón 20x10x5", "Forjado genérico"}, Tipos(host, 20, 21, 22))

        Dim mensajes As New List(Of String)
        host = Sustituir(Of Hys_Adoquines)("Cmd_CTEAdoquines", Function(f) f.SustituirAuto, Function(f) f.PanelFamilia, "Pavimento genérico", mensajes)
        Assert.Equal({"Debe seleccionar la familia a sustituir.", "La solución Ceramia elegida ha sido aplicada a [2] adoquines de su proyecto."}, mensajes)
        Assert.Equal({"Priletec Adoquín Marrón 20x10x5", "Priletec Adoquín Marrón 20x10x5", "Forjado genérico"}, Tipos(host, 20, 21, 22))
    End Sub

    ''' <summary>
    ''' CHANGE with the list's first solution: the command then swaps each picked element's type
    ''' until an empty pick.
    ''' </summary>
    Private Shared Function Cambiar(Of T As Form)(comando As String, manual As Func(Of T, PIMButtonAction), picks As String) As Revit.RevitHost
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of T)(Sub(f) Pulsar(manual(f)))))
        Return Ui.RunCommand(comando, Modelo(), picks)
    End Function

    ''' <summary>
    ''' The bulk replace, first with no model family chosen (its error window), then with the
    ''' family given (its notice); the form closes after a replace.
    ''' </summary>
    Private Shared Function Sustituir(Of T As Form)(comando As String, auto As Func(Of T, PIMButtonAction), panel As Func(Of T, PIMFamilies),
                                                    familia As String, mensajes As List(Of String)) As Revit.RevitHost
        Dim form As T = Nothing
        ' The clicks are posted so that the windows they open are answered outside the answer
        ' that clicks.
        Ui.Run(Sub() Ui.Answer(
            Ui.Window(Of T)(Sub(f)
                                form = f
                                f.BeginInvoke(Sub() Pulsar(auto(f)))
                            End Sub),
            Ui.Window(Of Frm_MessageError)(Sub(w)
                                               mensajes.Add(w.MyMensaje.Text)
                                               w.Close()
                                               form.BeginInvoke(Sub()
                                                                    panel(form).ListaFamilias.SelectedItem = familia
                                                                    Pulsar(auto(form))
                                                                End Sub)
                                           End Sub),
            Ui.MessageBox("aplicada", mensajes)))
        Return Ui.RunCommand(comando, Modelo())
    End Function

    ''' <summary>
    ''' A small model, written once (each command opens a copy): walls 10 and 11 of one type and
    ''' 12 of another; floors 20 and 21 of one type and 22 of another.
    ''' </summary>
    Private Shared ReadOnly modeloPrueba As New Lazy(Of String)(
        Function()
            Dim ruta = Path.Combine(Path.GetTempPath(), "cat2-" & Guid.NewGuid().ToString("N") & ".rvt")
            File.WriteAllLines(ruta, {
                "TYPE;1;WallType;Muro genérico;Costo=40;Anchura=0.8",
                "TYPE;2;WallType;Tabique genérico;Costo=20;Anchura=0.3",
                "TYPE;3;FloorType;Pavimento genérico;Costo=25;Anchura=0.26",
                "TYPE;4;FloorType;Forjado genérico;Costo=60;Anchura=0.98",
                "ELEMENT;10;Wall;1;HOST_AREA_COMPUTED=100;CURVE_ELEM_LENGTH=10",
                "ELEMENT;11;Wall;1;HOST_AREA_COMPUTED=100;CURVE_ELEM_LENGTH=10",
                "ELEMENT;12;Wall;2;HOST_AREA_COMPUTED=50;CURVE_ELEM_LENGTH=5",
                "ELEMENT;20;Floor;3;HOST_AREA_COMPUTED=200;CURVE_ELEM_LENGTH=60",
                "ELEMENT;21;Floor;3;HOST_AREA_COMPUTED=200;CURVE_ELEM_LENGTH=60",
                "ELEMENT;22;Floor;4;HOST_AREA_COMPUTED=300;CURVE_ELEM_LENGTH=70"})
            Return ruta
        End Function)

    Private Shared Function Modelo() As String
        Return modeloPrueba.Value
    End Function

    Private Shared Function Tipos(host As Revit.RevitHost, ParamArray ids As Integer()) As String()
        Dim doc = host.Application.ActiveUIDocument.Document
        Return ids.Select(Function(id) doc.GetElement(New ElementId(id)).Name).ToArray()
    End Function

    Private Shared Function Refs(lista As PIMListaFamilias) As String
        Return String.Join(",", lista.ItemsSelected.Select(Function(i) i.getProperty("UNIQUE REF")))
    End Function

    ''' <summary>
    ''' Ticks a PIMGrupo as a click on its check icon does.
    ''' </summary>
    Private Shared Sub Marcar(grupo As PIMGrupo)
        grupo.GetType().GetMethod("CambioCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grupo, Nothing)
    End Sub

    ''' <summary>
    ''' An action button as the user uses it: the pointer moves over it (it asks the form for the
    ''' chosen family), then clicks.
    ''' </summary>
    Private Shared Sub Pulsar(boton As PIMButtonAction)
        boton.GetType().GetMethod("titulo_MouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {boton, New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)})
        Ui.Click(boton)
    End Sub
End Class
