Imports System.IO
Imports System.Reflection
Imports Autodesk.Revit.DB
Imports BIMControlesPriletec
Imports ZenvaLin

' The roof, facade and floor slab commands, started through the host: their forms load the
' catalogue, narrow it by a characteristic and a CTE requirement as the data says, and create,
' swap or bulk replace the chosen solution in the model.
Public Class CategoryTests1

    ' Cubiertas: "Tipo cubierta" plana keeps CUB-03/04; CTE-HR (Residencial, Ld ≤ 60, Dormitorio)
    ' asks RA,tr ≥ 40 and drops CUB-04 (35); 70 < Ld ≤ 75 asks 51 and keeps CUB-03 (52) alone.
    <Fact>
    Public Sub Cubiertas()
        Dim vistas As New List(Of String)
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Cubiertas)(
            Sub(f)
                vistas.Add(Refs(f.PimListaFamilias))
                f.C_Tipo.SelectedItem = "Cubierta plana"
                f.H_Tipo.Checked = True
                vistas.Add(Refs(f.PimListaFamilias))
                Pulsar(f.PanelCumpleCTE, "CambioCheck")
                Pulsar(f.PimCteHR, "CambioCheck")
                vistas.Add(Refs(f.PimListaFamilias))
                f.HR_Indice_Ruido.SelectedItem = "70 < Ld ≤ 75"
                vistas.Add(Refs(f.PimListaFamilias))
                Accion(f.PimListaFamilias, "CUB-03", f.CrearNuevo)
            End Sub)))
        Dim host = Ui.RunCommand("Cmd_CTECubiertas")
        Assert.Equal({"CUB-01,CUB-02,CUB-03,CUB-04", "CUB-03,CUB-04", "CUB-01,CUB-02,CUB-03", "CUB-03"}, vistas)
        Colocado(host, GetType(RoofBase), "Cubierta plana invertida grava")
    End Sub

    ' Fachadas: one leaf keeps FAC-03/04; CTE-HR asks RA,tr ≥ 40 (drops FAC-04, 39), then 51
    ' (keeps FAC-01, 52, and FAC-03, 55).
    <Fact>
    Public Sub Fachadas()
        Dim vistas As New List(Of String)
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Fachadas)(
            Sub(f)
                vistas.Add(Refs(f.PimListaFamilias))
                f.C_NumeroHojas.SelectedItem = "1"
                f.H_NumeroHojas.Checked = True
                vistas.Add(Refs(f.PimListaFamilias))
                Pulsar(f.PanelCumpleCTE, "CambioCheck")
                Pulsar(f.PimCteHR, "CambioCheck")
                vistas.Add(Refs(f.PimListaFamilias))
                f.HR_Indice_Ruido.SelectedItem = "70 < Ld ≤ 75"
                vistas.Add(Refs(f.PimListaFamilias))
                Accion(f.PimListaFamilias, "FAC-03", f.CrearNuevo)
            End Sub)))
        Dim host = Ui.RunCommand("Cmd_CTEFachadas")
        Assert.Equal({"FAC-01,FAC-02,FAC-03,FAC-04", "FAC-03,FAC-04", "FAC-01,FAC-02,FAC-03", "FAC-01,FAC-03"}, vistas)
        Colocado(host, GetType(Wall), "Fachada ventilada bloque ceramico")
    End Sub

    ' Forjados: Unidireccional keeps FOR-01/02; CTE-SI sector delimitation (De 15 a 28 m) asks
    ' EI ≥ 90 (FOR-02, FOR-03), Más de 28 m asks 120 (FOR-03).
    <Fact>
    Public Sub Forjados()
        Dim vistas As New List(Of String)
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Forjados)(
            Sub(f)
                vistas.Add(Refs(f.PimListaFamilias))
                f.C_Tipo.SelectedItem = "Unidireccional"
                f.H_Tipo.Checked = True
                vistas.Add(Refs(f.PimListaFamilias))
                Pulsar(f.PanelCumpleCTE, "CambioCheck")
                Pulsar(f.PimCteSI, "CambioCheck")
                f.H_Delimitacion_Sectores.Checked = True
                vistas.Add(Refs(f.PimListaFamilias))
                f.SI_Altura_Evacuacion.SelectedItem = "Más de 28 m"
                vistas.Add(Refs(f.PimListaFamilias))
                ' HR "Otras": an Ln,w box left empty sets no Ln,w limit (99), so FOR-03 (74) stays.
                Pulsar(f.PimCteHR, "CambioCheck")
                f.H_HR_Otras.Checked = True
                f.cteHR_L.Text = ""
                Pulsar(f, "ButtonBuscarHR_Click", f.ButtonBuscarHR, EventArgs.Empty)
                vistas.Add(f.cteHR_L.Text & ": " & Refs(f.PimListaFamilias))
                Accion(f.PimListaFamilias, "FOR-03", f.CrearNuevo)
            End Sub)))
        Dim host = Ui.RunCommand("Cmd_CTEForjados")
        Assert.Equal({"FOR-01,FOR-02,FOR-03,FOR-04", "FOR-01,FOR-02", "FOR-02,FOR-03", "FOR-03", "99: FOR-03"}, vistas)
        Colocado(host, GetType(Floor), "Forjado reticular 30")
    End Sub

    ' CHANGE swaps the picked element's type; bulk replace first asks for the model family, then
    ' gives the solution's type to every element of the family chosen, and only to those.
    <Theory>
    <InlineData("Cmd_CTECubiertas", "RoofBase", "RoofType", "CUB-02", "Cubierta inclinada teja sobre forjado", "[2] cubiertas")>
    <InlineData("Cmd_CTEFachadas", "Wall", "WallType", "FAC-03", "Fachada ventilada bloque ceramico", "[2] fachadas")>
    <InlineData("Cmd_CTEForjados", "Floor", "FloorType", "FOR-03", "Forjado reticular 30", "[2] forjados")>
    Public Sub CambiaYSustituye(comando As String, clase As String, claseTipo As String, ref As String, familia As String, aviso As String)
        Dim modelo = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".rvt")
        File.WriteAllLines(modelo, {"TYPE;1;" & claseTipo & ";Antigua;Costo=50;Anchura=1", "TYPE;2;" & claseTipo & ";Otra;Costo=40;Anchura=1",
                                    "ELEMENT;10;" & clase & ";1;HOST_AREA_COMPUTED=100;CURVE_ELEM_LENGTH=10",
                                    "ELEMENT;11;" & clase & ";1;HOST_AREA_COMPUTED=100;CURVE_ELEM_LENGTH=10",
                                    "ELEMENT;12;" & clase & ";2;HOST_AREA_COMPUTED=100;CURVE_ELEM_LENGTH=10"})

        Ui.Run(Sub() Ui.Answer(Ui.Window(Of InterfaceControls.MyForm)(Sub(f) Accion(Control(Of PIMListaFamilias)(f, "PimListaFamilias"), ref, Control(Of PIMButtonAction)(f, "SustituirManual")))))
        Dim host = Ui.RunCommand(comando, modelo, "12" & vbLf & vbLf)
        Assert.Equal("Antigua,Antigua," & familia, Tipos(host))

        Dim errores As New List(Of String)
        Dim avisos As New List(Of String)
        ' The clicks run after the answer, so that the answers below take the windows they open.
        Ui.Run(Sub() Ui.Answer(
            Ui.Window(Of InterfaceControls.MyForm)(Sub(f) f.BeginInvoke(Sub()
                                                                            Seleccionar(Control(Of PIMListaFamilias)(f, "PimListaFamilias"), ref)
                                                                            Dim sustituir = Control(Of PIMButtonAction)(f, "SustituirAuto")
                                                                            Ui.Click(sustituir)
                                                                            Control(Of PIMFamilies)(f, "PanelFamilia").ListaFamilias.SelectedItem = "Antigua"
                                                                            Ui.Click(sustituir)
                                                                        End Sub)),
            Ui.Window(Of Frm_MessageError)(Sub(e)
                                               errores.Add(e.MyMensaje.Text)
                                               e.Close()
                                           End Sub),
            Ui.MessageBox(aviso, avisos)))
        host = Ui.RunCommand(comando, modelo)
        Assert.Equal({"Debe seleccionar la familia a sustituir."}, errores)
        Assert.Single(avisos)
        Assert.Equal(familia & "," & familia & ",Otra", Tipos(host))
    End Sub

    ' Issue 8: Hys_Fachadas' tooltips take the layout of their kind when the user hovers them.
    <Fact>
    Public Sub FachadasTooltips()
        Dim tamanos As New List(Of String)
        Ui.Run(Sub() Ui.Answer(Ui.Window(Of Hys_Fachadas)(
            Sub(f)
                For Each par In {({"InfoButton_ValorHE", "TooltipValorHE"}), ({"InfoButton_UsoSector", "TooltipUsoSector"})}
                    Dim boton = Control(Of Button)(f, par(0))
                    Pulsar(boton, "OnMouseHover", EventArgs.Empty)
                    Pulsar(boton, "OnMouseLeave", EventArgs.Empty)
                    Dim tooltip = Control(Of BIMUtilidades.PIMTooltip)(f, par(1))
                    tamanos.Add(Campo(tooltip, "ancho") & "x" & Campo(tooltip, "alto"))
                Next
                f.Close()
            End Sub)))
        Ui.RunCommand("Cmd_CTEFachadas")
        Assert.Equal({"800x800", "600x200"}, tamanos)
    End Sub

    ' -- What the user does, through the controls' own handlers.

    Private Shared Sub Pulsar(control As Object, metodo As String, ParamArray args As Object())
        control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, args)
    End Sub

    Private Shared Sub Seleccionar(lista As PIMListaFamilias, ref As String)
        Dim item = lista.Items.First(Function(i) i.getProperty("Unique Ref") = ref)
        Pulsar(item, "ClickControl", item, EventArgs.Empty)
    End Sub

    ' Selects the solution, moves the mouse over the action button (which asks the form for the
    ' family) and clicks it.
    Private Shared Sub Accion(lista As PIMListaFamilias, ref As String, boton As PIMButtonAction)
        Seleccionar(lista, ref)
        Pulsar(boton, "titulo_MouseMove", boton, New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
        Ui.Click(boton)
    End Sub

    ' -- What the tests read.

    Private Shared Function Control(Of T)(objeto As Object, nombre As String) As T
        Return DirectCast(objeto.GetType().GetProperty(nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(objeto), T)
    End Function

    Private Shared Function Campo(objeto As Object, nombre As String) As Object
        Return objeto.GetType().GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(objeto)
    End Function

    Private Shared Function Refs(lista As PIMListaFamilias) As String
        Return String.Join(",", lista.ItemsSelected.Select(Function(i) i.getProperty("Unique Ref")).OrderBy(Function(r) r))
    End Function

    ' The type names of the model's elements, by id.
    Private Shared Function Tipos(host As Revit.RevitHost) As String
        Dim elementos = New FilteredElementCollector(host.Application.ActiveUIDocument.Document).OfClass(GetType(HostObject)).ToElements()
        Return String.Join(",", elementos.OrderBy(Function(e) e.Id.IntegerValue).Select(Function(e) e.Name))
    End Function

    Private Shared Sub Colocado(host As Revit.RevitHost, clase As Type, familia As String)
        Assert.Equal(Autodesk.Revit.UI.Result.Succeeded, host.CommandResult)
        Assert.IsType(clase, host.PlacedElement)
        Assert.Equal(familia, host.PlacedElement.Name)
    End Sub
End Class
