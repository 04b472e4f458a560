' Shows a dialog for choosing paving-block families from a CSV catalogue, filtering them by
' characteristic combos and a CTE-SUA class, and then importing or substituting them as floor
' families in the current Revit document. Load reads the catalogue into Lista, wires the
' characteristic filter, the CTE panel and the action buttons, and lists the floor families
' already in the model. Every filter change ends in createFilter, which builds parameters from the
' checked panels and reapplies Familias.Filtrar to Lista; the filtrando flag makes nested calls
' return at once. Selecting or filtering items refreshes the product image and the pattern image
' matched on aparejo and color. The action buttons store the chosen family and file in public
' fields before closing the window through the title bar.
Imports BIMControlesPriletec
Imports Autodesk.Revit.DB
Imports FormUtilities
Imports BIMControlesPriletec.BIMUtilidades
Imports ZenvaLin.RevitUtilities
Imports InterfaceControls

Public Class Hys_Adoquines

    '------------- VARIABLES PARA GUARDAR LAS OPCIONES DEL USUARIOS QUE SE ENVIARAN A REVIT ------------------

    Public tipoVentana As Ventana = FormUtilities.Ventana.Avanzada
    ''' <summary>
    ''' Set only by the Crear nuevo and Sustituir manual buttons; automatic substitution leaves it
    ''' unchanged.
    ''' </summary>
    Public actionToExecute As String = Nothing
    ''' <summary>
    ''' Holds the list selection at first; the import branch of clickBotonAction then overwrites it
    ''' with the name returned by ImportElementFamily.
    ''' </summary>
    Public currentFamily As String = Nothing   'guardo el nombre de la familia en revit 
    Public currentRteFile As String = Nothing   'guardo el nombre ficticio del archivo importado
    ''' <summary>
    ''' Catalogue rows keyed by upper-case column names, which is why every lookup in this class
    ''' calls ToUpper on the column label.
    ''' </summary>
    Public Lista As List(Of Dictionary(Of String, String)) = Nothing
    Dim barraVentana As InterfaceControls.BarraSuperior
    ''' <summary>
    ''' Registry path handed to the title bar, which owns closing the window.
    ''' </summary>
    Dim hkeyReg As String = "Planillas\PIM-Priletec\Adoquines"
    Dim msgError As New ZenvaLin.RevitUtilities.Working(Me)
    ''' <summary>
    ''' Incremented on each createFilter run that gets past the reentrancy guard; nothing here reads
    ''' it.
    ''' </summary>
    Dim debugCounter As Integer = 0
    ''' <summary>
    ''' Its OptionChanged event is handled by gestion_OptionChanged, which copies the combo texts
    ''' into opcionesMarcadas.
    ''' </summary>
    Dim WithEvents gestionOpciones As FormUtilities.Gestion

    '----------------------------VARIABLES DE CONTROL DEL DIALOGO -------------------------------------

    Private ctlsCTE As List(Of PIMPanelCTE) = Nothing
    Private myDatas As Datas = Nothing
    Private listaOpciones As Dictionary(Of String, Caracteristica) = Nothing
    Private listaOpcionesCTE As Dictionary(Of String, Caracteristica) = Nothing
    Private WithEvents filtroDeCaracteristicas As FiltroCaracteristicas = Nothing
    Dim filtro As Dictionary(Of String, Object) = Nothing
    ''' <summary>
    ''' True while createFilter runs, so filter changes raised during that run are ignored instead
    ''' of starting a second pass.
    ''' </summary>
    Dim filtrando As Boolean = False
    ''' <summary>
    ''' Created in Load; until then gestion_OptionChanged returns without doing anything.
    ''' </summary>
    Dim opcionesMarcadas As Dictionary(Of String, String) = Nothing

    Public Sub New()
        InitializeComponent()
        ' Built in the constructor so the title bar exists before Load and before any button tries
        ' to close the window through it.
        barraVentana = New InterfaceControls.BarraSuperior(Me, hkeyReg, InterfaceControls.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
    End Sub

    Private Sub Hys_Adoquines_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Sizes the dialog for the current window mode, using these three panels.
            FormUtilities.Formularios.DimensionarDialogo(Me,
                                                         New List(Of Control) From {PanelCumpleCTE, PanelBeneficios, PanelFamilia},
                                                         710, 950, tipoVentana)


            myDatas = New Datas
            filtro = New Dictionary(Of String, Object)

            '1- RELLENAR PIMLISTAFAMILIAS
            Lista = myDatas.readExcelFile(TypeObject.Adoquines, "adoquines.csv") ' VARIABLE GLOBAL PROVISIONAL        
            ' Lista must be filled here, before InicializarFiltroCaracteristicas, because the
            ' characteristic filter is built over this same list.
            PimListaFamilias.SetListaItems(Lista)

            'CARACTERISTICAS
            'llenar : Aparejo y color (inicializar)

            opcionesMarcadas = New Dictionary(Of String, String)
            InicializarFiltroCaracteristicas()

            C_Aparejo.Items.Clear()
            ' Twelve fixed labels; the pattern image is found only when a catalogue row's TIPO
            ' APAREJO text equals the chosen label exactly.
            C_Aparejo.Items.AddRange(New Object() {"Aparejo 1", "Aparejo 2", "Aparejo 3", "Aparejo 4", "Aparejo 5", "Aparejo 6", "Aparejo 7", "Aparejo 8", "Aparejo 9", "Aparejo 10", "Aparejo 11", "Aparejo 12"})
            C_Aparejo.SelectedIndex = 0

            'CTE
            ctlsCTE = New List(Of PIMPanelCTE) From {CteSUA}
            ' Each CTE panel loads its options, and both a change of option and a check change on
            ' its parent group rerun the filter. The parent must be a PIMGrupo, or the CType
            ' throws and the Load error handler takes over.
            For Each c As PIMPanelCTE In ctlsCTE
                c.FillOptions()
                AddHandler c.OptionChanged, AddressOf OptionCTEChanged
                AddHandler CType(c.Parent, PIMGrupo).checkedChange, AddressOf PanelCTE_checkedChange
            Next

            'FILTRAR TODOS LOS ADOQUINES EN FUNCION DE LAS CARACTERISTICAS
            filtro.Clear()

            ' First filtering pass, so the list opens already narrowed by the default panel
            ' states.
            Me.createFilter(True)

            'TOOLTIP
            Me.Tooltip = New BIMUtilidades.PIMTooltip(Leyenda, "Leyenda.html", "DEFINICIONES DE LA LEYENDA", TypeObject.Adoquines, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)
            Me.TooltipTipoPavimento = New BIMUtilidades.PIMTooltip(InfoButton_TipoPavimento, "info_tipo_pavimento.html", "TIPO DE PAVIMENTO", TypeObject.Adoquines, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)
            Me.TooltipColor = New BIMUtilidades.PIMTooltip(InfoButton_Color, "info_color.html", "COLOR", TypeObject.Adoquines, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            ' CONTROLAR BOTONES

            Dim ctlsAction As List(Of PIMButtonAction) = New List(Of PIMButtonAction) From {CrearNuevo, SustituirAuto, SustituirManual}
            ' The three buttons share one click handler, which branches on the button's Tipo, and
            ' one handler that supplies the current family.
            For Each c As PIMButtonAction In ctlsAction
                AddHandler c.Click, AddressOf clickBotonAction
                AddHandler c.getFamily, AddressOf getFamilyBotonAction
            Next

            '3 cargo las familias que hay en el modelo

            Dim dic As Dictionary(Of String, datosFamilia) = Familias.GetFamilyTypes(ApplicationRevit.getCurrentDocument, Familias.FamilyType.Floors)
            PanelFamilia.SetFamilias(dic)

        Catch ex As Exception
            ' An exception skips every remaining step of Load, so later wiring such as tooltips,
            ' buttons or the model families may be missing while the dialog still opens.
            msgError.showError("Error Cargado dialogo", ex.Message)

        End Try
    End Sub
    Private Sub InicializarFiltroCaracteristicas()

        ' Each entry pairs a value combo with its enabling checkbox and the catalogue column it
        ' stands for.
        Dim ctlsCombos As New List(Of Caracteristica) From {New Caracteristica(C_Tipo, H_Tipo, "Tipo de pavimento"),
                                                         New Caracteristica(C_Aparejo, H_Aparejo, "Tipo aparejo"),
                                                         New Caracteristica(C_Color, H_Color, "Color aparejo")}

        ' Its CaracteristicaCambiada event is handled below and drives both the pattern image and
        ' the refilter.
        filtroDeCaracteristicas = New FiltroCaracteristicas(ctlsCombos,
                                                       Lista)

    End Sub

    Private Sub filtroCaracteristicas_CaracteristicaCambiada(sender As Object, e As EventArgs) Handles filtroDeCaracteristicas.CaracteristicaCambiada
        ' The pattern image is refreshed before refiltering, so it follows the combos even if
        ' filtering fails.
        ActualizarImagenTrama()
        createFilter(True)
    End Sub


    Private Sub PanelFamilia_FamiliaSeleccionada(sender As Object, nombre As String) Handles PanelFamilia.FamiliaSeleccionada
        Try
            Dim area As Double = 0
            Dim Longitud As Double = 0
            ' Fills area and Longitud by reference and returns the number of elements. On any
            ' error, the panel keeps its previous figures and the error is shown.
            Dim elem As Integer = Familias.GetAreaAndLongitud(nombre, area, Longitud, Familias.FamilyType.Floors)
            PanelFamilia.getdatosFamilia() 'guardo el numero de elemetos
            PanelFamilia.setInformacion(elem, area, Longitud)
        Catch ex As Exception
            msgError.showError("Error FamiliaSeleccionada", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The first row whose TIPO APAREJO and COLOR APAREJO both equal the combo texts wins. If, for
    ''' example, C_Aparejo shows "Aparejo 3" and no row has that aparejo with the current color, the
    ''' image is cleared.
    ''' </summary>
    Private Sub ActualizarImagenTrama()
        Dim encontrada As Boolean = False
        Dim imagenAnterior As Image = ImagenAdoquin.Image
        For Each diccionario As Dictionary(Of String, String) In Lista
            If (diccionario.Item("Tipo aparejo".ToUpper()) = C_Aparejo.Text) And (diccionario.Item("Color aparejo".ToUpper().ToUpper()) = C_Color.Text) Then
                encontrada = True
                ' A row whose "IMAGEN TRAMA" value is X loads datas\Adoquines\Images\tramas\X.jpg
                ' from the add-in folder.
                ImagenAdoquin.Image = Image.FromFile(myDatas.getImage(TypeObject.Adoquines, "tramas\" + diccionario.Item("Imagen trama".ToUpper()), "jpg"))
                Exit For
            End If
        Next
        If Not encontrada Then
            ImagenAdoquin.Image = Nothing
        End If
        ' The old image is disposed only after the box holds its replacement, so the box never
        ' paints a disposed image; disposing also frees the file that Image.FromFile keeps open.
        If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()

    End Sub

    Private Sub OptionCTEChanged(sender As PIMPanelCTE, ByVal nombreValor As String, ByVal valor As String)
        createFilter()
    End Sub

    Private Sub PanelCTE_checkedChange(sender As Control, check As Object)
        createFilter()
    End Sub
    ''' <summary>
    ''' Rebuilds a snapshot of each option's combo text, keyed like the incoming dictionary, and
    ''' then refilters.
    ''' </summary>
    Private Sub gestion_OptionChanged(sender As Object, e As EventArgs, opciones As Dictionary(Of String, Caracteristica)) Handles gestionOpciones.OptionChanged
        If (filtrando Or opcionesMarcadas Is Nothing) Then
            Exit Sub
        End If
        opcionesMarcadas.Clear()
        'RECORRER OPCIONES
        For Each key As String In opciones.Keys
            Dim combo As ComboBox = opciones(key).Combo
            ' Cannot hit a duplicate key, because the dictionary was just cleared and the source
            ' keys are unique.
            opcionesMarcadas.Add(key, combo.Text)
        Next
        createFilter()
    End Sub
    Private Sub PimListaFamilias_ItemsFiltrados(items As List(Of PIMItemFamilia)) Handles PimListaFamilias.ItemsFiltrados
        ' A null result counts as zero found.
        Dim n As Integer = If(items Is Nothing, 0, items.Count)
        Me.PanelListado.SubTitle = n.ToString + " adoquines encontrados"
        ButtonLeyendaFamilias.BringToFront()
        ' A new result may change the current item, so the images are refreshed here as well.
        setImageElement()
    End Sub

    Private Sub PimListaFamilias_ItemSeleccionado(item As PIMItemFamilia) Handles PimListaFamilias.ItemSeleccionado
        setImageElement()
    End Sub

    ''' <summary>
    ''' Takes the item's IMAGEN value, resolves it to a png path with getImage, and shows it; when
    ''' there is no item or no path, the placeholder text is brought to the front instead.
    ''' </summary>
    Private Sub setImageElement()
        If PimListaFamilias.currentItem Is Nothing Then
            Me.TextoSin.BringToFront()
        Else
            Dim rutaImagen As String
            rutaImagen = Me.PimListaFamilias.currentItem.getProperty("Imagen")
            rutaImagen = myDatas.getImage(TypeObject.Adoquines, rutaImagen, "png")
            If rutaImagen Is Nothing = False Then
                Dim imagenAnterior As Image = Me.Imagen.Image
                Me.Imagen.Image = Image.FromFile(rutaImagen)
                If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
                ' The raw IMAGEN value is kept in Tag because the legend tooltip builds its page
                ' name from it as value + "_leyenda.html".
                Me.Imagen.Tag = Me.PimListaFamilias.currentItem.getProperty("Imagen")
                Me.TextoSin.SendToBack()

            Else
                Me.TextoSin.BringToFront()
            End If
        End If
        ' Runs on every selection and filter result, whatever the item branch did.
        ActualizarImagenTrama()
    End Sub
    ''' <summary>
    ''' The default limpiar is True, and every caller in this class uses it, so filtro is cleared on
    ''' every run; clearing is the only use of filtro here.
    ''' </summary>
    Private Sub createFilter(Optional ByVal limpiar As Boolean = True)
        If filtrando Then
            Exit Sub
        End If
        debugCounter += 1
        ' The wait cursor and the flag are set before the work starts and reset after the Try
        ' block, so an exception cannot leave filtering locked.
        Me.Cursor = Cursors.WaitCursor
        filtrando = True
        If limpiar Then
            filtro.Clear()
        End If
        Try
            ' The SUA class is recomputed first so that AplicarFiltrosCte uses the current combo
            ' selections.
            UpdateCteValues()
            Dim parametros As New Dictionary(Of String, String)
            If PanelCumpleCaracteristicas.Checked Then
                Me.AplicarFiltroCaracteristicas(parametros)
            End If
            If PanelCumpleCTE.Visible Then
                Me.AplicarFiltrosCte(parametros)
            End If
            Dim resultado As List(Of Dictionary(Of String, String)) = Familias.Filtrar(Lista, parametros)
            ' UNIQUE REF identifies the rows that the list keeps visible.
            PimListaFamilias.AplicarFiltro(resultado, "Unique Ref".ToUpper)
        Catch ex As Exception
            msgError.showError("Error createFilter", ex.Message)
        End Try

        filtrando = False
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Adds one entry per ticked characteristic, using the combo's text as the required value; an
    ''' unticked characteristic adds nothing to the filter.
    ''' </summary>
    Private Sub AplicarFiltroCaracteristicas(ByRef parametros As Dictionary(Of String, String))
        If H_Tipo.Checked Then
            parametros.Add("Tipo de pavimento".ToUpper, C_Tipo.Text)
        End If
        If H_Aparejo.Checked Then
            parametros.Add("Tipo aparejo".ToUpper, C_Aparejo.Text)
        End If
        If H_Color.Checked Then
            parametros.Add("Color aparejo".ToUpper, C_Color.Text)
        End If
    End Sub
    Private Sub AplicarFiltrosCte(ByRef parametros As Dictionary(Of String, String))
        If PimCteSua.Checked Then
            ' The class is sent with a "#>=" prefix, so a valorSUA of "2" yields "#>=2" for the
            ' CLASE column; how that text is compared is left to Familias.Filtrar.
            parametros.Add("Clase".ToUpper, "#>=" & valorSUA)
        End If
    End Sub

    Private Sub UpdateCteValues()
        UpdateCteSUA()
    End Sub


    ''' <summary>
    ''' Written by UpdateCteSUA on each filter run and shown in the CTE label.
    ''' </summary>
    Dim valorSUA As String = Nothing
    Private Sub UpdateCteSUA()
        Dim parametros As New Dictionary(Of String, String)
        ' Both SUA combos feed the parameters from which CteSUA.BuscarValor looks up the required
        ' CLASE.
        ComboAParametro(SUA_CaracteristicasSuelo, parametros)
        ComboAParametro(SUA_LocalizacionSuelo, parametros)
        valorSUA = CteSUA.BuscarValor("Clase".ToUpper, parametros)
        ActualizarLabelCte(cteSUA_ValorSUA, valorSUA)
    End Sub

    Private Sub PanelCumpleCTE_checkedChange(sender As Object, check As Object) Handles PanelCumpleCTE.checkedChange
        createFilter()
    End Sub

    Private Sub PanelCumpleCaracteristicas_checkedChange(sender As Object, check As Object) Handles PanelCumpleCaracteristicas.checkedChange
        createFilter()
    End Sub

    '-------------------------------- PIM TOOLTIP -------------------------
    Private WithEvents Tooltip As BIMUtilidades.PIMTooltip = Nothing
    Private WithEvents TooltipTipoPavimento As BIMUtilidades.PIMTooltip = Nothing
    Private WithEvents TooltipColor As BIMUtilidades.PIMTooltip = Nothing
    ''' <summary>
    ''' The legend popup is 300 by 200 and anchored bottom-left. Its content page comes from
    ''' Imagen.Tag, so it depends on setImageElement having run.
    ''' </summary>
    Private Sub Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As AnchorStyles, ByRef FlyContent As String) Handles Tooltip.setDimensions
        Dim _alto As Integer
        ancho = CType(300, Integer)
        _alto = CType(200, Integer)
        alto = _alto
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        FlyContent = (Me.Imagen.Tag.ToString + "_leyenda.html").ToString
    End Sub
    ''' <summary>
    ''' Fixed 800 by 300 popup for the paving-type help.
    ''' </summary>
    Private Sub CTE_Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As AnchorStyles, ByRef FlyContent As String) Handles TooltipTipoPavimento.setDimensions
        Dim _alto As Integer
        ancho = CType(800, Integer)
        _alto = CType(300, Integer)
        alto = _alto
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
    End Sub
    ''' <summary>
    ''' Fixed 900 by 500 popup for the color help.
    ''' </summary>
    Private Sub CTE_TooltipColor_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As AnchorStyles, ByRef FlyContent As String) Handles TooltipColor.setDimensions
        Dim _alto As Integer
        ancho = CType(900, Integer)
        _alto = CType(500, Integer)
        alto = _alto
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
    End Sub
    '-------------------------------- PIM TOOLTIP -------------------------
    Private Sub BtnCteSua_Click(sender As Object, e As EventArgs) Handles BtnCteSua.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Adoquines, "info_cte_sua.html", "CTE-SUA", 800, 800)
    End Sub

    Private Sub Btn_VerTipos_Click(sender As Object, e As EventArgs) Handles Btn_VerTipos.Click

        UtilitiesBIM.ModalBrowser(TypeObject.Adoquines, "VerTipos.html", "TIPOS DE ADOQUINES", 700, 440)
    End Sub

    ''' <summary>
    ''' Records the list's current family and the item's file name before branching. Automatic
    ''' substitution swaps model elements in place, while the other two buttons import the file and
    ''' close the dialog.
    ''' </summary>
    Private Sub clickBotonAction(sender As PIMButtonAction, e As EventArgs, _actionToExecute As String)
        'Lo Guardo en la variable global
        currentFamily = Me.PimListaFamilias.current
        currentRteFile = PimListaFamilias.currentItem.properties.Item("Nombre del archivo".ToUpper)
        'ejecuto la opción elegida menos en el caso de sustituir manualmente
        If sender.Tipo = PIMButtonAction.typeAction.sustituirAuto Then
            Dim familyName As String = PanelFamilia.Familia

            ' Without a model family chosen in PanelFamilia, the user is told and the dialog stays
            ' open.
            If familyName Is Nothing Then
                msgError.showError("Debe seleccionar la familia a sustituir.", "Esta opción permite sustituir una familia de su proyecto, por una familia de Ceramia. Por favor, elija la familia a sustituir.")
                Exit Sub
            Else
                If (familyName Is Nothing) = False And (currentFamily Is Nothing) = False Then
                    ' n is the number of elements that were switched from the chosen model family
                    ' to the catalogue file.
                    Dim n As Integer = Familias.ChangeFamilyInModel(ApplicationRevit.getCurrentDocument, familyName, currentRteFile, Familias.FamilyType.Floors)
                    Dim wk As Working = New Working(Me)
                    ' With nothing replaced the dialog stays open so another family can be chosen;
                    ' the window closes only after a successful substitution.
                    If n = 0 Then
                        wk.Show("La solución Ceramia no se ha aplicado porque en su proyecto no hay adoquines de la familia indicada.", Nothing, True)
                    Else
                        wk.Show("La solución Ceramia elegida ha sido aplicada a [" & n & "] adoquines de su proyecto.", Nothing, True)
                        barraVentana.CerrarVentana(BarraSuperior.BotonMarcado.btnAceptar, False, "")
                    End If

                End If
            End If
        Else 'SOLO EN EL CASO DE LAS OTRAS DOS
            actionToExecute = _actionToExecute
            ' The import's returned name replaces the list name stored above.
            currentFamily = Familias.ImportElementFamily(ApplicationRevit.getCurrentDocument, currentRteFile, Familias.FamilyType.Floors)
            barraVentana.CerrarVentana(BarraSuperior.BotonMarcado.btnAceptar, False, "")
        End If
    End Sub


    ''' <summary>
    ''' Handles the list's insert request: it maps the item's FAMILIA to its catalogue file, imports
    ''' that file, and makes the family the current floor type. Items without FAMILIA do nothing.
    ''' </summary>
    Private Sub PimListaFamiliasFavoritas_ItemSeleccionado(ByVal item As PIMItemFamilia) Handles PimListaFamilias.InsertItemToProject
        'se ha seleccionado una favorita
        Try
            Dim familia As String = item.getProperty("FAMILIA")
            Dim rteFile As String = Nothing
            If familia Is Nothing = False Then
                Dim doc = ApplicationRevit.getCurrentDocument
                rteFile = Familias.GetFilenameFromFamilyName(familia, Lista)
                Familias.ImportElementFamily(doc, rteFile, Familias.FamilyType.Floors)
                Familias.setCurrentElementType(doc, familia, Familias.FamilyType.Floors)
            End If
        Catch ex As Exception
            msgError.showError("No se ha podido insertar la familia.", ex.Message)
        End Try
    End Sub


    Private Sub getFamilyBotonAction(sender As PIMButtonAction, ByRef _family As String)
        ' Answers the button's getFamily request through the ByRef argument with the list's
        ' current selection.
        _family = PimListaFamilias.current
    End Sub
    Private Sub BtnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAceptar.Click
        barraVentana.CerrarVentana(BarraSuperior.BotonMarcado.btnAceptar, False, "")
    End Sub
    Private Sub BtnAtras_Click(sender As Object, e As EventArgs) Handles BtnAtras.Click
        Try
            ' Any error while closing is swallowed, so the search dialog below always opens.
            barraVentana.CerrarVentana(BarraSuperior.BotonMarcado.btnAceptar, False, "")
            Me.Visible = False
            Me.Close()
        Catch ex As Exception
        End Try
        Dim d As New ZenvaLin.Hys_Buscador
        ' The search dialog is shown modally, owned by the Revit main window.
        d.ShowDialog(ApplicationRevit.GetRevitWindowHandle())
    End Sub

    Private Sub ButtonLeyendaFamilias_Click(sender As Object, e As EventArgs) Handles ButtonLeyendaFamilias.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Adoquines, "info_leyenda_familias.html", "ADOQUINES", 800, 800)
    End Sub

    Private Sub BtnTipoAparejo_Click(sender As Object, e As EventArgs) Handles BtnTipoAparejo.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Adoquines, "info_tipo_aparejo.html", "TIPO DE APAREJO", 800, 800)
    End Sub

End Class
