Imports System.Globalization
Imports BIMControlesPriletec
Imports InterfaceControls.BarraSuperior
Imports ZenvaLin.FormUtilities

Partial Public Class Hys_Forjados
    Inherits InterfaceControls.MyForm

#Region "Funcionalidad"

    Private Sub AplicarFiltrosUsuario(ByRef parametros As Dictionary(Of String, String))
        Dim filtro_usuario As PIMFiltro

        ' Every control in PanelFiltros must be a PIMFiltro, because any other control makes the
        ' loop cast throw.
        For Each filtro_usuario In PanelFiltros.Controls

            'Excepción para el filtro de Resistencia al fuego, pues hay otros filtros que ya actúan sobre él, y este es un filtro superior que indica si en otro se ha desactivado el check de "uso restrictivo"
            If filtro_usuario.Id.ToUpper = "U (REAL)".ToUpper Then
            Else

                If filtro_usuario.activo Then ' si el check del usuario está activado
                    ' Keys are the upper-cased Ids. A filter not yet present is added as
                    ' "#<>min#max". For an existing key, the Ids handled below are merged so the
                    ' stricter bound is kept. Any other existing key is left as it was.
                    If Not parametros.ContainsKey(filtro_usuario.Id.ToUpper) Then
                        ' si no existe el filtro en la lista de parametros se añade.
                        parametros.Add(filtro_usuario.Id.ToUpper, "#<>" & filtro_usuario.ValueMin & "#" & filtro_usuario.ValueMax)

                    Else
                        'Excepción para el valor "m" de HR, cuando se selecciona el check "Uso restrictivo", ya que el valor "m" actúa en funcion del ApparentWeight, pero el valor de 350 no puede ser restrictivo
                        'Los valores a tener en cuenta de SI son 30 o 60 segun el check de uso restrictivo, no 350. De modo que si el valor del filtro de usuario es menor, es para aumentar la seguridad, pero no se va a añadir un filtro extra. sirva de ejemplo la siguiente operación:
                        'aparent weight: 329 -> se pondría como filtro de usuario >=350 y >29 --> en SI seguro que todos pasarán el filtro
                        'aparent weight: 521 -> en el caso anterior se hubiese seleccionado >350 ó >60 (370 sin check de uso restrictivo).


                        If filtro_usuario.Id.ToUpper = "SI - EI".ToUpper Then
                            ' Starts from the EI minimum AplicarFiltrosCte wrote, "#>=" & value.
                            Dim minimo_anterior As Single = CInt(parametros("SI - EI".ToUpper).Substring(3))
                            'Se elige el máximo de los dos valores
                            If filtro_usuario.ValueMin > minimo_anterior Then
                                minimo_anterior = filtro_usuario.ValueMin
                            End If
                            ' For example, valorSI_EI "60" with a user range of 30 to 240 writes
                            ' "#<>60#240".
                            parametros("SI - EI".ToUpper) = "#<>" & minimo_anterior & "#" & filtro_usuario.ValueMax

                        ElseIf filtro_usuario.Id.ToUpper = "".ToUpper Then
                            Dim minimo_anterior As Single = CInt(valorSI_R)
                            'Se elige el máximo de los dos valores
                            If filtro_usuario.ValueMin > minimo_anterior Then
                                minimo_anterior = filtro_usuario.ValueMin
                            End If
                            parametros("".ToUpper) = "#<>" & minimo_anterior & "#" & filtro_usuario.ValueMax
                        ElseIf filtro_usuario.Id.ToUpper = "HR - m (Kg/m2)".ToUpper Then
                            ' For m the larger value is stricter. With Otras checked, the manual
                            ' field wins when it is above the user minimum, so 300 and "350" give
                            ' "#<>350#max". Text that does not convert leaves the user minimum in
                            ' place. With the simplified option, cteHR_ForjadoM is used when it is
                            ' larger.
                            Dim valor As Integer = filtro_usuario.ValueMin
                            If H_HR_Otras.Checked Then

                                Try
                                    If CInt(Me.cteHR_m.Text) > filtro_usuario.ValueMin Then
                                        valor = CInt(Me.cteHR_m.Text)
                                    End If
                                Catch ex As Exception

                                End Try
                            Else
                                If H_HR_OpcionSimplificada.Checked() Then

                                    If CInt(cteHR_ForjadoM.Text) > valor Then
                                        valor = CInt(cteHR_ForjadoM.Text)

                                    End If
                                End If
                            End If


                            parametros("HR - m (Kg/m2)".ToUpper) = "#<>" & valor & "#" & filtro_usuario.ValueMax
                        ElseIf filtro_usuario.Id.ToUpper = "HR - RA (dBA)".ToUpper Then
                            ' RA follows the same rule: the larger of the user minimum and the
                            ' manual or simplified value becomes the lower bound.
                            Dim valor As Integer = filtro_usuario.ValueMin
                            If H_HR_Otras.Checked Then

                                Try
                                    If CInt(Me.cteHR_Ra.Text) > valor Then
                                        valor = CInt(Me.cteHR_Ra.Text)
                                    End If
                                Catch ex As Exception

                                End Try
                            Else


                                If H_HR_OpcionSimplificada.Checked() Then
                                    If CInt(cteHR_ForjadoRa.Text) > filtro_usuario.ValueMin Then
                                        valor = CInt(cteHR_ForjadoRa.Text)
                                    End If
                                End If
                            End If

                            parametros("HR - RA (dBA)".ToUpper) = "#<>" & valor & "#" & filtro_usuario.ValueMax

                        ElseIf filtro_usuario.Id.ToUpper = "HR - Ln,w".ToUpper Then
                            ' Ln,w is an upper bound, so the smaller value is the stricter one.
                            ' With Otras checked, the manual field replaces the user maximum only
                            ' when it is lower: a user max of 65 and cteHR_L "60" give
                            ' "#<>min#60". The simplified option does not change this bound.
                            Dim valor As Integer = filtro_usuario.ValueMax
                            If H_HR_Otras.Checked Then

                                Try
                                    If CInt(Me.cteHR_L.Text) < valor Then
                                        valor = CInt(Me.cteHR_L.Text)
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                            parametros("HR - Ln,w".ToUpper) = "#<>" & filtro_usuario.ValueMin & "#" & valor
                        End If
                    End If


                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Actualiza Espesor AT (Rehabilitar) de las familias filtradas acorde al valor del campo U (Real)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ActualizarEspesores()
        ' An exception outside the per-item Try ends the method with an error message and the list
        ' is not refreshed. One example is a valorHE that is not a number while PimCteHE is checked.
        Try
            Dim u As Single = 99999.9
            Dim uReal As PIMFiltro = Nothing
            'Buscamos el filtro de usuario
            For Each filtroUsuario As PIMFiltro In PanelFiltros.Controls
                If filtroUsuario.Id.ToUpper = "U (REAL)".ToUpper Then
                    uReal = filtroUsuario
                    Exit For
                End If
            Next

            'Si el usuario ha introducido una U real en el filtro de usuario, se tiene en cuenta ésta para el cálculo. De lo contrario, se pone el valor máximo porque lo que se tenga en cuenta sea únicamente la UHE
            If uReal IsNot Nothing AndAlso uReal.Checked Then
                u = uReal.ValueMax
            End If

            'Si está marcado el check "CTE HE", se toma el mínimo entre la U anterior y la UHE
            If PimCteHE.Checked Then
                ' valorHE is read with the invariant culture, so its decimal separator must be a
                ' point.
                Dim ValorUHE As Single = Convert.ToSingle(Me.valorHE, CultureInfo.InvariantCulture)
                If ValorUHE < u Then
                    u = ValorUHE
                End If
            End If



            'UPDATEAMOS LAS FAMILIAS DE LA LISTA
            Dim UsuarioUHE As Boolean = False
            If uReal IsNot Nothing Then
                UsuarioUHE = uReal.Checked
            End If

            ' When either bound is on, u has already come down from 99999.9 to the user maximum or
            ' the UHE, and every item gets a recalculated U and thickness. When both are off, the
            ' saved "#ORIGINAL" values are put back, so every item must carry those two keys.
            If PimCteHE.Checked Or UsuarioUHE Then ' si el filtro de uhe or user uhe está marcado 

                For Each item As Dictionary(Of String, String) In Lista
                    'actualiza el UreaL del item
                    item("U (REAL)".ToUpper) = u.ToString

                    'calcula el Espesor AT del item con la nueva UREAL
                    Dim items As Double = 0
                    Try
                        ' A value containing a comma is parsed with the current culture and
                        ' anything else with the invariant culture. So "0,35" under a
                        ' decimal-comma culture and "0.35" both give 0.35.
                        If item("DATO 'U'".ToUpper).Contains(",") Then
                            items = Convert.ToDouble(item("DATO 'U'".ToUpper))
                        Else
                            items = Convert.ToDouble(item("DATO 'U'".ToUpper), CultureInfo.InvariantCulture)
                        End If

                        Dim resultado As Double = RevitUtilities.Familias.CalcularEspesorAislante(Convert.ToDouble(u, CultureInfo.InvariantCulture), items)
                        ' A negative result from the thickness calculation is stored as zero.
                        If resultado < 0 Then
                            resultado = 0
                        End If
                        ' Rounded to two decimals away from zero, so 0.125 becomes 0.13. ToString
                        ' uses the current culture, so the stored text may have a comma.
                        item("Espesor AT".ToUpper()) = System.Decimal.Round(Convert.ToDecimal(resultado), 2, MidpointRounding.AwayFromZero).ToString

                    Catch ex As Exception
                        ' A failed parse or calculation marks only this item with "-" and the loop
                        ' carries on. This "-" is also what the thickness warning shows after a
                        ' family is inserted.
                        item("Espesor AT".ToUpper()) = "-"
                    End Try

                Next

                PimListaFamilias.UpdateLista(Me.Lista)
            Else
                '//////////////////////////////
                'GENERACION DE LOS VALORES ORIGINALES PARA LOS FILTROS, YA QUE AHORA SE ACTUALIZA "ESPESOR AT" Y "U" PARA LOS FILTROS U REAL Y UHE
                '/////////////////////////////
                For Each item As Dictionary(Of String, String) In Lista
                    item("Espesor AT".ToUpper()) = item("Espesor AT".ToUpper() + "#ORIGINAL")
                    item("U (REAL)".ToUpper()) = item("U (REAL)".ToUpper() + "#ORIGINAL")
                Next
                PimListaFamilias.UpdateLista(Me.Lista)
            End If
        Catch ex As Exception
            msgError.showError("No se han podido actualizar los espesores.", ex.Message)
        End Try

    End Sub
#End Region

#Region "Controles comunes"

#Region "Botones de detalle de Cte"
    Private Sub UpdateCteValues()
        UpdateCteHR()
        UpdateCteSI()
        UpdateCteHE()

    End Sub

    Private Sub UpdateCteHR()
        ' ValidateHR runs first so the three manual fields hold integer text, which the CInt calls
        ' in AplicarFiltrosUsuario rely on.
        ValidateHR()

        Dim parametros As New Dictionary(Of String, String)
        parametros.Add("Tipo de forjado".ToUpper, HR_TipoForjado.Text)

        ''Se actualizan las variables con las de la tabla conceptos
        Me.valorHR_Dnta = CteHR.BuscarValor("Dnta".ToUpper, parametros)
        valorHR_Lntw = CteHR.BuscarValor("Lnt,w".ToUpper, parametros)

        ' A lookup with no match is shown as "-" in the label.
        If valorHR_Lntw Is Nothing Then
            valorHR_Lntw = "-"
        End If
        If valorHR_Dnta Is Nothing Then
            valorHR_Dnta = "-"
        End If
        cteHR_valorHR.Text = "DnTA ≥ " + valorHR_Dnta + " dBA" + ControlChars.NewLine + "L'nT,w ≤ " + valorHR_Lntw + " dB"
    End Sub


    Private Sub UpdateCteHE()

        Dim datos As New Dictionary(Of String, String)

        ComboAParametro(HE_Zona_Climatica, datos)
        ComboAParametro(HE_Tipo, datos)

        valorHE = CteHE.BuscarValor("U (W/M2k)".ToUpper, datos)

        ActualizarLabelCte(Me.cteHE_valorHE, valorHE)

    End Sub

    Private Sub UpdateCteSI()

        ActualizarLabelCte(cteSI_valorSI1, valorSI_fijo)

        ' The two SI lookups differ only in the FUNCIÓN row and their own combo set. EI comes from
        ' the sector delimitation rows and R from the structural rows.
        Dim datosPimCteSI1 As New Dictionary(Of String, String) 'AQUI TENGO QUE TENER UN PIM POR NO METER LOS DATOS EN EL HTML
        datosPimCteSI1.Add("FUNCIÓN".ToUpper, "Delimitación sectores de incendio")

        ComboAParametro(Me.SI_Situacion, datosPimCteSI1)
        ComboAParametro(Me.SI_Uso, datosPimCteSI1)
        ComboAParametro(Me.SI_Altura_Evacuacion, datosPimCteSI1)

        Me.valorSI_EI = CteSI.BuscarValor("EI".ToUpper, datosPimCteSI1)

        ActualizarLabelCte(Me.cteSI_valorSI2, valorSI_EI)


        Dim datosPimCteSI2 As New Dictionary(Of String, String) 'AQUI TENGO QUE TENER UN PIM POR NO METER LOS DATOS EN EL HTML
        datosPimCteSI2.Add("FUNCIÓN".ToUpper, "Función estructural")
        ComboAParametro(Me.SI_Situacion2, datosPimCteSI2)
        ComboAParametro(Me.SI_Uso2, datosPimCteSI2)
        ComboAParametro(Me.SI_Altura_Evacuacion2, datosPimCteSI2)

        Me.valorSI_R = CteSI.BuscarValor("R".ToUpper, datosPimCteSI2)

        ActualizarLabelCte(Me.cteSI_valorSI3, Me.valorSI_R)

    End Sub

    ''' <summary>
    ''' Each manual HR field is rewritten as a plain integer. Text that does not parse as an
    ''' integer, decimals included, becomes "0", or "99" for Ln, which then sets no limit.
    ''' </summary>
    Private Sub ValidateHR()
        Dim m As Integer
        If Integer.TryParse(Me.cteHR_m.Text, m) Then
            Me.cteHR_m.Text = m.ToString
        Else
            Me.cteHR_m.Text = "0"
        End If

        Dim RA As Integer
        If Integer.TryParse(Me.cteHR_Ra.Text, RA) Then
            Me.cteHR_Ra.Text = RA.ToString
        Else
            Me.cteHR_Ra.Text = "0"
        End If


        Dim L As Integer
        If Integer.TryParse(Me.cteHR_L.Text, L) Then
            Me.cteHR_L.Text = L.ToString
        Else
            Me.cteHR_L.Text = "99"
        End If
    End Sub
#End Region

#Region "CheckBox de filtros de usuario"

    ''' <summary>
    ''' The three compliance panels act as a single choice: checking any of them clears the other
    ''' two before the filter is rebuilt.
    ''' </summary>
    Private Sub PanelCumpleCTE_checkedChange(ByVal sender As Control, ByVal check As Object) Handles PanelCumpleCTE.checkedChange
        PanelCumpleUsuario.Checked = False
        PanelCumpleCaracteristicas.Checked = False
        createFilter(True)
    End Sub

    Private Sub PanelCumpleUsuario_checkedChange(ByVal sender As Object, ByVal check As Object) Handles PanelCumpleUsuario.checkedChange
        PanelCumpleCTE.Checked = False
        PanelCumpleCaracteristicas.Checked = False
        createFilter(True)
    End Sub

    Private Sub PanelCumpleCaracteristicas_checkedChange(ByVal sender As Object, ByVal check As Object) Handles PanelCumpleCaracteristicas.checkedChange
        PanelCumpleCTE.Checked = False
        PanelCumpleUsuario.Checked = False
        createFilter(True)
    End Sub

#End Region

#Region "ToolTip"

    Private Sub Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As System.Windows.Forms.AnchorStyles, ByRef FlyContent As String) Handles Tooltip.setDimensions
        ancho = 300
        alto = 200
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ' Imagen.Tag must be set, because its text names the legend page "<tag>_leyenda.html".
        FlyContent = (Me.Imagen.Tag.ToString + "_leyenda.html").ToString
    End Sub

    Private Sub CTE_Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As System.Windows.Forms.AnchorStyles, ByRef FlyContent As String)
        ancho = 800
        alto = 800
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
    End Sub

    Private Sub CTE_Tooltip_setDimensionsSmall(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As System.Windows.Forms.AnchorStyles, ByRef FlyContent As String)
        ancho = 600
        alto = 200
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
    End Sub
#End Region

#End Region

#Region "ComboBox"

    Private Sub BtnCteHr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCteHr.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Forjados, "info_cte_hr.html", "CTE-HR", 800, 800)
    End Sub

    Private Sub BtnCteSe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCteSe.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Forjados, "info_cte_se.html", "CTE-SE", 800, 800)
    End Sub

    Private Sub BtnCteSua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCteSua.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Forjados, "info_cte_sua.html", "CTE-SUA", 800, 800)
    End Sub

    Private Sub BtnCteSi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCteSi.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Forjados, "info_cte_si.html", "CTE-SI", 800, 800)
    End Sub

    Private Sub BtnCteHe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCteHe.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Forjados, "info_cte_he.html", "CTE-HE", 800, 800)
    End Sub

#End Region

#Region "PimMenuItemList"

    Private Sub clickBotonAction(ByVal sender As PIMButtonAction, ByVal e As System.EventArgs, ByVal _actionToExecute As String)

        currentFamily = Me.PimListaFamilias.current()
        currentRteFile = RevitUtilities.Familias.GetFilenameFromFamilyName(currentFamily, Me.Lista)

        ' In replace mode the window closes only when at least one floor was replaced, so after
        ' zero replacements the user can pick another family. Exiting on a missing selection also
        ' skips the thickness warning.
        If sender.Tipo = PIMButtonAction.typeAction.sustituirAuto Then
            Dim familia_sustituir As String = PanelFamilia.Familia
            If familia_sustituir Is Nothing Then
                msgError.showError("Debe seleccionar la familia a sustituir.", "Esta opción permite sustituir una familia de su proyecto, por una familia de Priletec. Por favor, elija la familia a sustituir.")
                Exit Sub
            Else
                If Not familia_sustituir Is Nothing And Not currentFamily Is Nothing Then
                    Dim numElementosSustituidos = RevitUtilities.Familias.ChangeFamilyInModel(RevitUtilities.ApplicationRevit.getCurrentDocument, familia_sustituir, currentRteFile, RevitUtilities.Familias.FamilyType.Floors)
                    Dim trabajando As New RevitUtilities.Working(Me)
                    If numElementosSustituidos = 0 Then
                        trabajando.Show("La solución Priletec no se ha aplicado porque en su proyecto no hay forjados de la familia indicada.", Nothing, True)

                    Else
                        trabajando.Show("La solución Priletec elegida ha sido aplicada a [" & numElementosSustituidos & "] forjados de su proyecto.", Nothing, True)
                        Barrasuperior.CerrarVentana(BotonMarcado.Cerrar, False, "")
                    End If

                End If

            End If
        Else
            ' actionToExecute and the imported currentFamily are stored before the window is
            ' closed.
            actionToExecute = _actionToExecute
            currentFamily = RevitUtilities.Familias.ImportElementFamily((RevitUtilities.ApplicationRevit.getCurrentDocument), currentRteFile, RevitUtilities.Familias.FamilyType.Floors)
            Barrasuperior.CerrarVentana(BotonMarcado.Cerrar, False, "")
        End If

        ' This runs after either branch, possibly after the window has been closed. It shows the
        ' selected item's Espesor AT, which is "-" when that item's calculation failed.
        If PimCteHE.Checked Then
            Formularios.MostrarAvisoEspesor(Me.PimListaFamilias.currentItem.getValue("Espesor AT".ToUpper) + " m.")
        End If


    End Sub
    ''' <summary>
    ''' Imports the family file, then makes the named type current. With no FAMILIA property nothing
    ''' happens, and any failure is reported with an error message.
    ''' </summary>
    Private Sub PimListaFamiliasFavoritas_ItemSeleccionado(ByVal item As BIMControlesPriletec.PIMItemFamilia) Handles PimListaFamilias.InsertItemToProject


        Try

            Dim name As String = item.getProperty("FAMILIA")
            If Not name Is Nothing Then
                Dim DOC = (RevitUtilities.ApplicationRevit.getCurrentDocument)
                Dim rteFile As String = RevitUtilities.Familias.GetFilenameFromFamilyName(name, Me.Lista)
                RevitUtilities.Familias.ImportElementFamily(DOC, rteFile, RevitUtilities.Familias.FamilyType.Floors)
                RevitUtilities.Familias.setCurrentElementType(DOC, name, RevitUtilities.Familias.FamilyType.Floors)

            End If

        Catch ex As Exception
            msgError.showError("No se ha podido insertar la familia.", ex.Message)
        End Try
    End Sub

    Private Sub getFamilyBotonAction(ByVal sender As PIMButtonAction, ByRef _family As String)
        _family = Me.PimListaFamilias.current
    End Sub

#End Region

#Region "Filtros"

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        Barrasuperior.CerrarVentana(BotonMarcado.Cerrar, False, "")
    End Sub

    Private Sub BtnAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAtras.Click
        Try
            Barrasuperior.CerrarVentana(BotonMarcado.Cerrar, False, "")
            Me.Visible = False
            Me.Close()
        Catch ex As Exception

        End Try

        ' The search window opens even if closing this one threw, because it sits outside the Try.
        ' It is shown modally over the Revit main window.
        Dim form As New Hys_Buscador
        form.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)
    End Sub

    Private Sub ButtonBuscarHR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBuscarHR.Click
        Me.H_HR_OpcionGeneral.Checked = True
        createFilter(True)
    End Sub

    Private Sub filtroCaracteristicas_CaracteristicaCambiada(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filtroCaracteristicas.CaracteristicaCambiada
        createFilter(True)
    End Sub

    ''---------------------------------------------------------------------------
    Private Sub HR_TipoForjados_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HR_TipoForjado.SelectedIndexChanged
        ' The combo is rebuilt from the CteHR rows for the chosen floor type, with one entry per
        ' distinct suelo/techo triple. Every row must have the three keys or the lookup throws.
        cteHR_SueloTecho.Items.Clear()
        Dim datos As New Dictionary(Of String, String)
        datos.Add("Tipo de forjado".ToUpper, HR_TipoForjado.Text)

        Dim lista As List(Of Dictionary(Of String, String)) = RevitUtilities.Familias.Filtrar(Me.CteHR.parameters, datos)

        For Each item As Dictionary(Of String, String) In lista
            Dim ARa_suelo As String = item("Ara (suelo)".ToUpper) 'EXISTE 4.0 FORJADO SUELOS CALIENTES
            Dim ALw_suelo As String = item("Alw (suelo)".ToUpper)
            Dim ARa_techo As String = item("Ara (techo)".ToUpper)

            If Not cteHR_SueloTecho.ContainsValues(ARa_suelo, ALw_suelo, ARa_techo) Then
                cteHR_SueloTecho.AddValues(ARa_suelo, ALw_suelo, ARa_techo)
            End If

        Next

        If cteHR_SueloTecho.Items.Count > 0 Then
            cteHR_SueloTecho.SelectedIndex = 0
        End If

    End Sub

    Private Sub CteHR_SueloTecho_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cteHR_SueloTecho.SelectedIndexChanged
        cteHR_SueloAR.Text = cteHR_SueloTecho.SelectedFirst
        cteHR_SueloAL.Text = cteHR_SueloTecho.SelectedSecond
        cteHR_TechoARa.Text = cteHR_SueloTecho.SelectedThird

        createFilter(True)
    End Sub

    Private Sub H_OpcionGeneral_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles H_HR_OpcionGeneral.CheckStateChanged
        If sender Is H_HR_OpcionGeneral And H_HR_OpcionGeneral.Checked Then
            Me.H_HR_OpcionSimplificada.Checked = False
            ' The filter is built only once Lista is set.
            If Not Me.Lista Is Nothing Then
                createFilter(True)
            End If
        ElseIf sender Is H_HR_OpcionSimplificada And H_HR_OpcionSimplificada.Checked Then
            Me.H_HR_OpcionGeneral.Checked = False
        End If
    End Sub

    Private Sub H_OpcionSimplificada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles H_HR_OpcionSimplificada.CheckedChanged
        If sender Is H_HR_OpcionSimplificada And H_HR_OpcionSimplificada.Checked Then
            Me.H_HR_OpcionGeneral.Checked = False
            Me.H_HR_Otras.Checked = False
            Me.H_HR_Silensis.Checked = False
            If Not Me.Lista Is Nothing Then
                createFilter(True)
            End If
        ElseIf sender Is H_HR_OpcionGeneral And H_HR_OpcionGeneral.Checked Then
            Me.H_HR_OpcionSimplificada.Checked = False
        End If

        ' actualización de la información del CTE
        UpdateCteHR()
        If filtro IsNot Nothing Then
            createFilter(True)
        End If
    End Sub

    ''' <summary>
    ''' Together with the Silensis and Otras handlers, this keeps OpcionGeneral in step with its two
    ''' sub-options. Turning it on defaults to Silensis, and turning it off clears both.
    ''' </summary>
    Private Sub H_HR_OpcionGeneral_CheckedChanged(sender As Object, e As EventArgs) Handles H_HR_OpcionGeneral.CheckedChanged
        If H_HR_OpcionGeneral.Checked Then
            Me.H_HR_OpcionSimplificada.Checked = False

            If H_HR_Silensis.Checked = False And H_HR_Otras.Checked = False Then

                Me.H_HR_Silensis.Checked = True

            End If
        Else
            H_HR_Silensis.Checked = False
            H_HR_Otras.Checked = False
        End If

        ' actualización de la información del CTE
        UpdateCteHR()
        If filtro IsNot Nothing Then
            createFilter(True)
        End If

    End Sub
    Private Sub H_HR_Silensis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H_HR_Silensis.CheckedChanged
        If sender.name = "H_HR_Silensis" And H_HR_Silensis.Checked Then
            Me.H_HR_Otras.Checked = False
            H_HR_OpcionGeneral.Checked = True
            If filtro IsNot Nothing Then
                createFilter(True)
            End If

        End If

        ' With neither sub-option left, the general option is turned off as well.
        If H_HR_Silensis.Checked = False And H_HR_Otras.Checked = False Then
            H_HR_OpcionGeneral.Checked = False
        End If
    End Sub

    Private Sub H_HR_Otras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H_HR_Otras.CheckedChanged


        If sender.name = "H_HR_Otras" And H_HR_Otras.Checked Then
            Me.H_HR_Silensis.Checked = False
            H_HR_OpcionGeneral.Checked = True
            If filtro IsNot Nothing Then
                createFilter(True)
            End If
        End If
        If H_HR_Silensis.Checked = False And H_HR_Otras.Checked = False Then

            H_HR_OpcionGeneral.Checked = False

        End If

        ''Los moví aquí para que el cambio de check en silensis no active estos cajones
        cteHR_m.Enabled = Me.H_HR_Otras.Checked
        cteHR_Ra.Enabled = Me.H_HR_Otras.Checked
        cteHR_L.Enabled = Me.H_HR_Otras.Checked
    End Sub

    Private Sub B_Silensis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Silensis.Click


        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Forjados, "info_silensis.html", "HERRAMIENTA SILENSIS", 800, 800)

    End Sub

    Private Sub CambioFiltrosSI(ByVal sender As Object, ByVal e As System.EventArgs) Handles H_Resistencia_Fuego.CheckedChanged, H_Delimitacion_Sectores.CheckedChanged, H_Separacion_Viviendas.CheckedChanged
        If Not Me.Lista Is Nothing Then
            createFilter(True)
        End If

    End Sub

    Private Sub BtnZonaClimatica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnZonaClimatica.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Forjados, "info_zona_climatica.html", "ZONA CLIMÁTICA", 800, 800)
    End Sub

    Private Sub ButtonLeyendaFamilias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLeyendaFamilias.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Forjados, "info_leyenda_familias.html", "FORJADOS", 800, 800)
    End Sub


    Private Sub filtroCte_FiltroCteCambiado(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filtroCteSI_delimitacion.FiltroCteCambiado, filtroCteSI_resistencia.FiltroCteCambiado, filtroCteHE.FiltroCteCambiado
        createFilter(True)
    End Sub


    ''' <summary>
    ''' Editing a manual field only shows ButtonBuscarHR. The filter is rebuilt when that button is
    ''' pressed, which also checks OpcionGeneral.
    ''' </summary>
    Private Sub cteHR_L_TextChanged(sender As Object, e As EventArgs) Handles cteHR_L.TextChanged, cteHR_Ra.TextChanged, cteHR_m.TextChanged
        ButtonBuscarHR.Visible = True
    End Sub


#End Region


End Class
