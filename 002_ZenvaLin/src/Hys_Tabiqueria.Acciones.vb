' Builds the search criteria for a catalogue of wall partitions from the CTE requirement panels
' and the user's range filters, and refreshes the requirement labels on the form.
' AplicarFiltrosCte writes one-sided criteria such as "#>=value" or "#<=value" under upper-case
' parameter names. AplicarFiltrosUsuario then adds "#<>min#max" ranges, or merges a range into a
' CTE entry that already uses the same key. The Update methods look up requirement values in CTE
' tables and keep them in shared fields (exigenciaHR, valorARA, valorHE, valorSI_EI, valorSI_R),
' which the filter methods read later. Other handlers keep option groups exclusive, rebuild the
' filter, open help pages, and import or swap wall families in the current Revit document.
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports ZenvaLin.RevitUtilities
Imports ZenvaLin.RevitUtilities.Familias

Partial Public Class Hys_Tabiqueria
  Inherits InterfaceControls.MyForm

#Region "CTE"

  ''' <summary>
  ''' Adds one criterion for each checked requirement panel (HR, SE, HE, SI). Dictionary.Add throws
  ''' when a key already exists, so the dictionary must not already hold these keys. The only
  ''' exception is USO, which the HE branch checks with ContainsKey.
  ''' </summary>
  Private Sub AplicarFiltrosCte(ByRef parametros As Dictionary(Of String, String))

    If PimCteHR.Checked Then

      ' While H_TipoPared is unchecked, the selected wall type becomes an exact match on USO.
      If Not H_TipoPared.Checked Then parametros.Add("USO".ToUpper(), C_TipoPared.Text)

      ' Under the general method, acoustic minimums are added only when the H_HR_Otras sub-option
      ' is checked. With any other sub-option, HR adds no m or RA criterion.
      If H_HR_General.Checked Then
        If H_HR_Otras.Checked Then
          Dim m As Integer = 0
          Dim ra As Integer = 0
          ' Text that CInt cannot convert resets the box to "0" and keeps 0 as the minimum, so
          ' "abc" gives "#>=0". Resetting the box also raises its TextChanged handler, which shows
          ' ImgReload.
          Try
            m = CInt(TextBox_HR_M.Text)
          Catch ex As Exception
            TextBox_HR_M.Text = "0"
          End Try
          Try
            ra = CInt(TextBox_HR_RA.Text)
          Catch ex As Exception
            TextBox_HR_RA.Text = "0"
          End Try
          parametros.Add("PRESTACIONES - PROPIEDADES ACÚSTICAS m (Kg/m2)".ToUpper(), "#>=" & m.ToString)
          parametros.Add("PROPIEDADES ACÚSTICAS RA (dBA)".ToUpper(), "#>=" & ra.ToString)
        End If
      ElseIf H_HR_Simplificada.Checked Then
        ' The simplified method appends the label text without parsing it. CteHR_ValuesChanged
        ' fills these labels from the selected separator wall.
        parametros.Add("PRESTACIONES - PROPIEDADES ACÚSTICAS m (Kg/m2)".ToUpper(), "#>=" & LabelM.Text)
        parametros.Add("PROPIEDADES ACÚSTICAS RA (dBA)".ToUpper(), "#>=" & LabelRa.Text)
      End If
    End If

    If PimCteSE.Checked Then
      ' Only a structural condition of "SUSTENTANTE", in any case, adds a CTE SE criterion. Any
      ' other condition adds nothing.
      If SE_Condicion_Estructural.Text.ToUpper = "SUSTENTANTE" Then
        parametros.Add("CTE SE".ToUpper(), SE_Condicion_Estructural.Text)
      End If
    End If

    If PimCteHE.Checked Then
      Try
        Dim tmp As Double = Convert.ToDouble(valorHE)
        parametros.Add("PRESTACIONES - U (w/m2K)".ToUpper(), "#<=" & valorHE)
      Catch ex As Exception
        If parametros.ContainsKey("USO".ToUpper()) Then
          parametros.Item("USO".ToUpper()) = "Tabique"
        Else
          parametros.Add("USO".ToUpper(), "Tabique")
        End If
      End Try
    End If

    If PimCteSI.Checked Then
      ' With both options checked, the EI minimum is the larger of valorSI_EI and valorSI_Fijo.
      ' For example, EI "90" and fixed "60" give "#>=90". A non-numeric EI falls back to the fixed
      ' value.
      If SI_Separacion.Checked And SI_Delimitacion.Checked Then
        Dim vEi As Integer
        Dim pEi As Integer
        If Int32.TryParse(valorSI_EI, pEi) Then
          If pEi > Convert.ToInt32(valorSI_Fijo) Then
            vEi = pEi
          Else
            vEi = Convert.ToInt32(valorSI_Fijo)
          End If
        Else
          vEi = Convert.ToInt32(valorSI_Fijo)
        End If
        parametros.Add("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI", "#>=" & vEi.ToString)
      ElseIf SI_Separacion.Checked Then
        parametros.Add("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI", "#>=" & valorSI_Fijo)
      ElseIf SI_Delimitacion.Checked Then
        ' Delimitation alone appends valorSI_EI as it stands, without parsing it.
        parametros.Add("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI", "#>=" & valorSI_EI)
      End If
      ' The R minimum does not depend on which EI option was chosen.
      If SI_Fachada.Checked Then
        parametros.Add("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO R", "#>=" & valorSI_R)

      End If
    End If
  End Sub

  ''' <summary>
  ''' For every active filter in PanelFiltros, adds a "#&lt;&gt;min#max" range. When
  ''' AplicarFiltrosCte already wrote the same key, the two are merged so that the tighter bound
  ''' wins. For Each casts every control in the panel to PIMFiltro. Existing keys other than the
  ''' five handled below, such as USO or CTE SE, keep their CTE value.
  ''' </summary>
  Private Sub AplicarFiltrosUsuario(ByRef parametros As Dictionary(Of String, String))
    For Each f As PIMFiltro In PanelFiltros.Controls
      If f.activo Then
        If Not parametros.ContainsKey(f.Id.ToUpper()) Then
          parametros.Add(f.Id.ToUpper(), "#<>" & f.ValueMin & "#" & f.ValueMax)
        Else
          If f.Id.ToUpper() = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI".ToUpper() Then
            ' Starts from the EI minimum AplicarFiltrosCte wrote, "#>=" & value.
            Dim s As Single = CInt(parametros.Item("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI".ToUpper()).Substring(3))
            If f.ValueMin > s Then s = f.ValueMin
            parametros.Item("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI".ToUpper()) = "#<>" & s & "#" & f.ValueMax
          ElseIf f.Id.ToUpper() = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO R".ToUpper() Then
            ' The R lower bound is read again from valorSI_R, not from the stored entry. With
            ' valorSI_R "30" and a user minimum of 60, the result is "#<>60#max".
            Dim s As Single = CInt(valorSI_R)
            If f.ValueMin > s Then s = f.ValueMin
            parametros.Item("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO R".ToUpper()) = "#<>" & s & "#" & f.ValueMax
          ElseIf f.Id.ToUpper() = "PRESTACIONES - PROPIEDADES ACÚSTICAS m (Kg/m2)".ToUpper() Then
            ' The mass lower bound is read again from the HR controls. Unparsable text under
            ' H_HR_Otras leaves 0, and with no sub-option checked it also stays 0. Under the
            ' simplified method, LabelM must hold an integer, or CInt throws.
            Dim s As Integer = 0
            If H_HR_Otras.Checked Then
              Try
                s = CInt(TextBox_HR_M.Text)
              Catch ex As Exception
              End Try
            ElseIf H_HR_Simplificada.Checked Then
              s = CInt(LabelM.Text)
            End If
            If f.ValueMin > s Then s = CInt(f.ValueMin)
            parametros.Item("PRESTACIONES - PROPIEDADES ACÚSTICAS m (Kg/m2)".ToUpper()) = "#<>" & s & "#" & f.ValueMax
          ElseIf f.Id.ToUpper() = "PROPIEDADES ACÚSTICAS RA (dBA)".ToUpper() Then
            ' The RA bound is taken the same way as the mass bound: from TextBox_HR_RA under
            ' Otras, or from LabelRa under the simplified method.
            Dim ra As Integer = 0
            If H_HR_Otras.Checked Then
              Try
                ra = CInt(TextBox_HR_RA.Text)
              Catch ex As Exception
              End Try
            ElseIf H_HR_Simplificada.Checked Then
              ra = CInt(LabelRa.Text)
            End If
            If f.ValueMin > ra Then ra = CInt(f.ValueMin)
            parametros.Item("PROPIEDADES ACÚSTICAS RA (dBA)".ToUpper()) = "#<>" & ra & "#" & f.ValueMax
          ElseIf f.Id.ToUpper() = "PRESTACIONES - U (w/m2K)".ToUpper() Then
            Try
              ' U is a maximum, so the smaller of the CTE value and the user maximum becomes the
              ' upper bound. For example, "0.60" with a user range of 0.2 to 1.0 gives
              ' "#<>0.2#0.6". If valorHE fails invariant-culture parsing, the user's range is used
              ' unchanged.
              Dim u As Single = Convert.ToSingle(valorHE, System.Globalization.CultureInfo.InvariantCulture)
              If f.ValueMax < u Then u = f.ValueMax
              parametros.Item("PRESTACIONES - U (w/m2K)".ToUpper()) = "#<>" & f.ValueMin & "#" & u
            Catch ex As Exception
              parametros.Item("PRESTACIONES - U (w/m2K)".ToUpper()) = "#<>" & f.ValueMin & "#" & f.ValueMax
            End Try
          End If

        End If
      End If
    Next
  End Sub


  ''' <summary>
  ''' Función que actualiza todos los datos CTE
  ''' </summary>
  Private Sub UpdateCteValues()
    ' The three lookups are independent. Each one stores its result in the shared fields that the
    ' filter methods read.
    UpdateCteHR()
    UpdateCteHE()
    UpdateCteSI()
  End Sub

  ''' <summary>
  ''' Función que actualiza los datos de exigencia CTE HR para el muro seleccionado
  ''' </summary>
  Private Sub UpdateCteHR()
    ' Collects the wall's m and RA as lookup keys for the ∆RA table. The general method reads the
    ' text boxes, and the simplified method reads the selected separator wall. If neither method
    ' is checked, the lookup receives an empty dictionary.
    Dim muro As New Dictionary(Of String, String)
    If H_HR_General.Checked Then
      muro.Add("m (Kg/m2)".ToUpper(), TextBox_HR_M.Text)
      muro.Add("RA (dBA)".ToUpper(), TextBox_HR_RA.Text)
    ElseIf H_HR_Simplificada.Checked Then
      muro.Add("m (Kg/m2)".ToUpper(), CB_ParedSeparadora.SelectedFirst())
      muro.Add("RA (dBA)".ToUpper(), CB_ParedSeparadora.SelectedSecond())
    End If
    exigenciaHR = buscarExigenciaHR()
    valorARA = CteHR.BuscarValor("∆RA (dBA)".ToUpper(), muro)
    ActualizarLabelCte(cteHR_valorHR, exigenciaHR)
    ActualizarLabelCte(cteHR_ARa, valorARA)
    ' For partitions, the label text has Dnta replaced with Ra.
    If C_TipoPared.Text.ToUpper() = "TABIQUE" Then
      cteHR_valorHR.Text = cteHR_valorHR.Text.Replace("Dnta", "Ra")
    End If
  End Sub

  ''' <summary>
  ''' Filters Me.Lista by USO equal to the selected wall type and reads CTE HR from the first
  ''' result. Any exception during filtering or reading returns " -- ".
  ''' </summary>
  Private Function buscarExigenciaHR() As String
    Dim param As New Dictionary(Of String, String)
    Try
      param.Add("USO".ToUpper, C_TipoPared.Text)
      buscarExigenciaHR = RevitUtilities.Familias.Filtrar(Me.Lista, param)(0)("CTE HR".ToUpper)
    Catch ex As Exception
      buscarExigenciaHR = " -- "
    End Try
  End Function

  Private Sub UpdateCteHE()
    Dim muro As New Dictionary(Of String, String)
    ' The U lookup is keyed by the wall type and climatic zone combos.
    ComboAParametro(HE_Tipo, muro)
    ComboAParametro(HE_Zona_Climatica, muro)
    valorHE = CteHE.BuscarValor("U (W/m2K)".ToUpper(), muro)
    ' CInt only tests the value. Convertible values are shown through ActualizarLabelCte, and
    ' other text is put into the label verbatim.
    Try
      Dim v As Integer = CInt(valorHE)
      ActualizarLabelCte(cteHE_valorHE, valorHE)
    Catch ex As Exception
      cteHE_valorHE.Text = valorHE
    End Try
  End Sub
  Private Sub UpdateCteSI()
    ' Takes the TIPO values of the fire table. Index 1 selects the EI row and index 2 the R row,
    ' so at least three values must exist.
    Dim tipos As String() = GetValues(CteSI_incendio.parameters, "TIPO", Nothing).ToArray()
    ActualizarLabelCte(cteSI_valorFijo, valorSI_Fijo)

    Dim incendio As New Dictionary(Of String, String)
    incendio.Add("TIPO", tipos(1))
    ComboAParametro(SI_Uso_Edificio, incendio)
    ComboAParametro(SI_Situacion_Recinto, incendio)
    ComboAParametro(SI_Altura_Evacuacion, incendio)
    valorSI_EI = CteSI_incendio.BuscarValor("EXIGENCIA EI", incendio)
    ActualizarLabelCte(cteSI_valorEI, valorSI_EI)

    ' The R requirement uses the second set of combos and the CteSI_pared table, but takes its
    ' TIPO from the fire table's list.
    Dim pared As New Dictionary(Of String, String)
    pared.Add("TIPO", tipos(2))
    ComboAParametro(SI_Uso_Edificio2, pared)
    ComboAParametro(SI_Situacion_Recinto2, pared)
    ComboAParametro(SI_Altura_Evacuacion2, pared)
    valorSI_R = CteSI_pared.BuscarValor("EXIGENCIA R".ToUpper(), pared)
    ActualizarLabelCte(cteSI_valorR, valorSI_R)
  End Sub

  ''' <summary>
  ''' The three result panels are mutually exclusive: checking one unchecks the other two, then the
  ''' filter is rebuilt.
  ''' </summary>
  Private Sub PanelCumpleCTE_checkedChange(sender As Control, check As Object) Handles PanelCumpleCTE.checkedChange
    PanelCumpleUsuario.Checked = False
    PanelCumpleCaracteristicas.Checked = False
    Me.createFilter(True)
  End Sub

  Private Sub PanelCumpleUsuario_checkedChange(sender As Object, check As Object) Handles PanelCumpleUsuario.checkedChange
    PanelCumpleCTE.Checked = False
    PanelCumpleCaracteristicas.Checked = False
    Me.createFilter(True)
  End Sub

  Private Sub PanelCumpleCaracteristicas_checkedChange(sender As Object, check As Object) Handles PanelCumpleCaracteristicas.checkedChange
    PanelCumpleCTE.Checked = False
    PanelCumpleUsuario.Checked = False
    Me.createFilter(True)
  End Sub

  ''' <summary>
  ''' Runs when the separator wall changes or the general search button is clicked. It hides the
  ''' indicator that text edits show, copies the simplified m and RA into the labels the filters
  ''' read, then refreshes HR, the perimeter bands and the filter.
  ''' </summary>
  Private Sub CteHR_ValuesChanged(sender As Object, e As EventArgs) _
      Handles CB_ParedSeparadora.SelectedIndexChanged, Btn_Buscar_OpcionGeneral.Click
    ImgReload.Visible = False
    LabelM.Text = CB_ParedSeparadora.SelectedFirst()
    LabelRa.Text = CB_ParedSeparadora.SelectedSecond()
    UpdateCteHR()
    ActualizarBandasPerimetrales()
    createFilter(True)
  End Sub

  ''' <summary>
  ''' Checking the general method clears the simplified method and makes sure a sub-option is
  ''' chosen, defaulting to H_HR_Silensis. Unchecking it clears both sub-options. The filter is
  ''' rebuilt only once filtro exists.
  ''' </summary>
  Private Sub H_HR_General_CheckedChanged(sender As Object, e As EventArgs) Handles H_HR_General.CheckedChanged
    If H_HR_General.Checked Then
      H_HR_Simplificada.Checked = False
      If Not H_HR_Silensis.Checked And Not H_HR_Otras.Checked Then
        H_HR_Silensis.Checked = True
      End If
    Else
      H_HR_Silensis.Checked = False
      H_HR_Otras.Checked = False
    End If
    UpdateCteHR()
    If Not filtro Is Nothing Then Me.createFilter(True)
  End Sub

  ''' <summary>
  ''' Checking the simplified method clears the general method and both of its sub-options.
  ''' </summary>
  Private Sub H_HR_Simplificada_CheckedChanged(sender As Object, e As EventArgs) Handles H_HR_Simplificada.CheckedChanged
    If H_HR_Simplificada.Checked Then
      H_HR_General.Checked = False
      H_HR_Otras.Checked = False
      H_HR_Silensis.Checked = False
    End If
    UpdateCteHR()
    If Not filtro Is Nothing Then Me.createFilter(True)
  End Sub

#Region "Ventanas"

  ''' <summary>
  ''' Tooltip sizing callback that fills the ByRef outputs. The content page is built from
  ''' Imagen.Tag, so a Tag of "T1" gives "T1_leyenda.html". Imagen.Tag must not be Nothing.
  ''' </summary>
  Private Sub Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object,
                                    ByRef Anchor As AnchorStyles, ByRef FlyContent As String)
    ancho = 300
    alto = 200
    Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
    FlyContent = (Imagen.Tag.ToString() & "_leyenda.html").ToString()
  End Sub

  ''' <summary>
  ''' These larger and smaller variants set only the size and anchor, and leave FlyContent
  ''' untouched.
  ''' </summary>
  Private Sub CTE_Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object,
                                        ByRef Anchor As AnchorStyles, ByRef FlyContent As String)
    ancho = 800
    alto = 800
    Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
  End Sub

  Private Sub CTE_Tooltip_setDimensionsSmall(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object,
                                             ByRef Anchor As AnchorStyles, ByRef FlyContent As String)
    ancho = 600
    alto = 200
    Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
  End Sub

  ''' <summary>
  ''' Each help button opens a named HTML page in a modal browser for the Tabiqueria type, with a
  ''' title, a width and a height.
  ''' </summary>
  Private Sub Btn_VerTipos_Click(sender As Object, e As EventArgs) Handles Btn_VerTipos.Click
    Dim url As String = "VerTipos.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "TIPOS DE TABIQUERÍA", 1040, 430)
  End Sub

  Private Sub BtnCteHr_Click(sender As Object, e As EventArgs) Handles BtnCteHr.Click
    Dim url As String = "info_cte_hr.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "CTE-HR", 800, 800)
  End Sub

  Private Sub BtnCteHe_Click(sender As Object, e As EventArgs) Handles BtnCteHe.Click
    Dim url As String = "info_cte_he.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "CTE-HE", 800, 800)
  End Sub

  Private Sub BtnCteSe_Click(sender As Object, e As EventArgs) Handles BtnCteSe.Click
    Dim url As String = "info_cte_se.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "CTE-SE", 800, 800)
  End Sub

  Private Sub BtnCteSi_Click(sender As Object, e As EventArgs) Handles BtnCteSi.Click
    Dim url As String = "info_cte_si.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "CTE-SI", 800, 800)
  End Sub

#End Region

#Region "Silensis"
  ''' <summary>
  ''' Keeps the HR type combo, the option labels and the HE type in step with the selected wall
  ''' type. The handler is detached while HE_Tipo is set, so a change that reaches C_TipoPared does
  ''' not re-enter this method. HE_Tipo stays editable only while H_TipoPared is unchecked and the
  ''' HE panel is enabled.
  ''' </summary>
  Private Sub C_TipoPared_SelectedIndexChanged(sender As Object, e As EventArgs) Handles C_TipoPared.SelectedIndexChanged, H_TipoPared.CheckedChanged
    cteHR_Tipo.SelectedItem = C_TipoPared.SelectedItem
    If C_TipoPared.Text.ToUpper = "TABIQUE" Then
      LabelOpcionGeneral.Text = "Tabique"
      LabelOpcionSimplificada.Text = "Tabique"
    Else
      LabelOpcionGeneral.Text = "Pared separadora"
      LabelOpcionSimplificada.Text = "Pared separadora"
    End If
    RemoveHandler C_TipoPared.SelectedIndexChanged, AddressOf C_TipoPared_SelectedIndexChanged
    Dim tipo As String = ObtenerNombreTabiqueCte(C_TipoPared.Text)
    HE_Tipo.Text = tipo
    AddHandler C_TipoPared.SelectedIndexChanged, AddressOf C_TipoPared_SelectedIndexChanged
    HE_Tipo.Enabled = Not H_TipoPared.Checked And PimCteHE.Enabled
  End Sub

  ''' <summary>
  ''' Maps both short and long wall-type names to HE table names, so pairs of names give the same
  ''' result. "tabique" in any case gives "Tabiquería interior", and any unknown name gives "".
  ''' </summary>
  Private Function ObtenerNombreTabiqueCte(tipo As String) As String
    Select Case tipo.ToUpper()
      Case "TABIQUE"
        Return "Tabiquería interior"
      Case "SEPARADORA VIVIENDAS"
        Return "Separadora entre unidades del mismo uso"
      Case "SEPARADORA VIVIENDAS - R. INSTALACIONES O ACTIVIDAD"
        Return "Separadora entre unidades de distinto uso"
      Case "SEPARADORA VIVIENDA - ZONA COMÚN"
        Return "Separadora entre una unidad de uso y una zona común"
      Case "SEPARADORA ENTRE DISTINTAS UNIDADES DE USO"
        Return "Separadora entre unidades del mismo uso"
      Case "SEPARADORA ENTRE UNIDAD DE USO Y RECINTO DE INSTALACIONES O DE ACTIVIDAD"
        Return "Separadora entre unidades de distinto uso"
      Case "SEPARADORA ENTRE UNIDAD DE USO Y ZONA COMÚN"
        Return "Separadora entre una unidad de uso y una zona común"
      Case Else
        Return ""
    End Select
  End Function
#End Region

  ''' <summary>
  ''' The filter is rebuilt only after filtro has been created.
  ''' </summary>
  Private Sub SI_Opciones_CheckedChanged(sender As Object, e As EventArgs) Handles SI_Delimitacion.CheckedChanged, SI_Separacion.CheckedChanged, SI_Fachada.CheckedChanged
    If Not filtro Is Nothing Then Me.createFilter(True)
  End Sub

#End Region


#Region "Barra Superior"

  ''' <summary>
  ''' Resolves the selected family and its file from Me.Lista. In substitute mode, the family chosen
  ''' in PanelFamilia is replaced in the model by the selected one, and the number of changed walls
  ''' is reported. A count of zero leaves the window open, and a nonzero count closes the detail
  ''' panel. Any other action is stored, the family is imported, and currentFamily takes the
  ''' import's result.
  ''' </summary>
  Private Sub clickBotonAction(sender As PIMButtonAction, e As EventArgs, _actionToExecute As String)
    currentFamily = PimListaFamilias.current
    currentRteFile = RevitUtilities.Familias.GetFilenameFromFamilyName(currentFamily, Me.Lista)

    If sender.Tipo = PIMButtonAction.typeAction.sustituirAuto Then
      Dim _family As String = PanelFamilia.Familia
      If _family Is Nothing Then
        msgError.showError("Debe seleccionar la familia a sustituir.",
                           "Esta opción permite sustituir una familia de su proyecto, por una familia de Priletec. Por favor, elija la familia a sustituir.")
        Exit Sub
      ElseIf Not _family Is Nothing And Not currentFamily Is Nothing Then
        Dim checksChanged As Integer = _
            RevitUtilities.Familias.ChangeFamilyInModel(RevitUtilities.ApplicationRevit.getCurrentDocument(), _family,
                                                   currentRteFile, RevitUtilities.Familias.FamilyType.Walls)
        Dim f As New RevitUtilities.Working(Me)

        If checksChanged = 0 Then
          f.Show("La solución Priletec no se ha aplicado porque en su proyecto no hay tabiques de la familia indicada.", Nothing, True)
          Exit Sub
        Else
          f.Show("La solución Priletec elegida ha sido aplicada a [" & checksChanged & "] tabiques de su proyecto.", Nothing, True)
          Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Detalle, False, "")
          Exit Sub
        End If
      End If
    Else
      actionToExecute = _actionToExecute
      currentFamily = RevitUtilities.Familias.ImportElementFamily(RevitUtilities.ApplicationRevit.getCurrentDocument(), currentRteFile,
                                                                  RevitUtilities.Familias.FamilyType.Walls)
      Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Detalle, False, "")
    End If
  End Sub


  ''' <summary>
  ''' Reads FAMILIA from the item, resolves its file, imports it into the current document and makes
  ''' it the current wall type. If FAMILIA is Nothing, nothing happens, and failures are shown as an
  ''' error message.
  ''' </summary>
  Private Sub PimListaFamiliasFavoritas_ItemSeleccionado(item As BIMControlesPriletec.PIMItemFamilia) Handles PimListaFamilias.InsertItemToProject
    Try
      Dim _familia As String = item.getProperty("FAMILIA")
      If Not _familia Is Nothing Then
        Dim doc = RevitUtilities.ApplicationRevit.getCurrentDocument()
        Dim family As String = RevitUtilities.Familias.GetFilenameFromFamilyName(_familia, Me.Lista)
        RevitUtilities.Familias.ImportElementFamily(doc, family, RevitUtilities.Familias.FamilyType.Walls)
        RevitUtilities.Familias.setCurrentElementType(doc, _familia, RevitUtilities.Familias.FamilyType.Walls)
      End If
    Catch ex As Exception
      msgError.showError("No se ha podido insertar la familia.", ex.Message)
    End Try


  End Sub


  ''' <summary>
  ''' Hands the selected family name to the button through the ByRef argument.
  ''' </summary>
  Private Sub getFamilyBotonAction(sender As PIMButtonAction, ByRef _family As String)
    _family = PimListaFamilias.current
  End Sub


  Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
    Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Detalle, False, "")
  End Sub

  ''' <summary>
  ''' Errors while closing are ignored, so the search window always opens afterwards, modally, with
  ''' the Revit window as owner.
  ''' </summary>
  Private Sub BtnAtras_Click(sender As Object, e As EventArgs) Handles BtnAtras.Click
    Try
      Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Detalle, False, "")
      Me.Visible = False
      Me.Close()
    Catch ex As Exception

    End Try
    Dim ven As New Hys_Buscador
    ven.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle())
  End Sub

#End Region

  Private Sub BtnSilensis_Click(sender As Object, e As EventArgs) Handles BtnSilensis.Click
    Dim url As String = "info_silensis.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "PAREDES HERRAMIENTA SILENSIS", 800, 800)
  End Sub

  Private Sub BtnZonaClimatica_Click(sender As Object, e As EventArgs) Handles BtnZonaClimatica.Click
    Dim url As String = "info_zona_climatica.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "ZONA CLIMÁTICA", 800, 800)
  End Sub

  ''' <summary>
  ''' Editing m or RA shows ImgReload to mark values not yet applied. CteHR_ValuesChanged hides it
  ''' again.
  ''' </summary>
  Private Sub TextBox_HR_M_TextChanged(sender As Object, e As EventArgs) Handles TextBox_HR_RA.TextChanged, TextBox_HR_M.TextChanged
    ImgReload.Visible = True
  End Sub

  Private Sub ButtonLeyendaFamilias_Click(sender As Object, e As EventArgs) Handles ButtonLeyendaFamilias.Click
    Dim url = "info_leyenda_familias.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "PARTICIONES INTERIORES VERTICALES", 800, 800)
  End Sub

  Private Sub InfoButton_ValoresHR_Click(sender As Object, e As EventArgs) Handles InfoButton_ValoresHR.Click
    Dim url = "info_valores_hr.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "VALOR HR SEGÚN MÉTODO DE VERIFICACIÓN ACÚSTICA", 800,
                              800)
  End Sub

  Private Sub InfoButton_OpcionSimplificada_Click(sender As Object, e As EventArgs) _
      Handles InfoButton_OpcionSimplificada.Click
    Dim url = "info_opcion_simplificada.html"
    UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Tabiqueria, url, "OPCIÓN SIMPLIFICADA", 800, 800)
  End Sub

End Class
