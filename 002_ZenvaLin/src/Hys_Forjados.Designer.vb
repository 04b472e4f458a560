Partial Class Hys_Forjados
    Inherits InterfaceControls.MyForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Forjados))
        Me.BarraEstado1 = New InterfaceControls.BarraEstado()
        Me.BandaSuperior1 = New InterfaceControls.BandaSuperior()
        Me.PanelOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelCumpleCTE = New BIMControlesPriletec.PIMGrupo()
        Me.PimGrupo3 = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSua = New System.Windows.Forms.Button()
        Me.PimPanelCTE2 = New BIMControlesPriletec.PIMPanelCTE()
        Me.PimGrupo2 = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSe = New System.Windows.Forms.Button()
        Me.PimPanelCTE1 = New BIMControlesPriletec.PIMPanelCTE()
        Me.PimCteHR = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHr = New System.Windows.Forms.Button()
        Me.CteHR = New BIMControlesPriletec.PIMPanelCTE()
        Me.H_HR_Otras = New BIMControlesPriletec.PIMCheckBox()
        Me.H_HR_Silensis = New BIMControlesPriletec.PIMCheckBox()
        Me.InfoButton_Tipos = New System.Windows.Forms.Button()
        Me.InfoButton_ExigenciaHR = New System.Windows.Forms.Button()
        Me.ButtonBuscarHR = New System.Windows.Forms.Button()
        Me.cteHR_TechoARa = New System.Windows.Forms.Label()
        Me.InfoButton_TipoForjadoHR = New System.Windows.Forms.Button()
        Me.cteHR_ForjadoRa = New System.Windows.Forms.Label()
        Me.H_HR_OpcionSimplificada = New BIMControlesPriletec.PIMCheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cteHR_SueloAL = New System.Windows.Forms.Label()
        Me.cteHR_SueloAR = New System.Windows.Forms.Label()
        Me.cteHR_ForjadoM = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cteHR_SueloTecho = New BIMControlesPriletec.TrioComboBox()
        Me.cteHR_L = New System.Windows.Forms.TextBox()
        Me.cteHR_Ra = New System.Windows.Forms.TextBox()
        Me.cteHR_m = New System.Windows.Forms.TextBox()
        Me.H_HR_OpcionGeneral = New BIMControlesPriletec.PIMCheckBox()
        Me.InfoButton_ValorHR = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Silensis = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cteHR_valorHR = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HR_TipoForjado = New System.Windows.Forms.ComboBox()
        Me.PimCteSI = New BIMControlesPriletec.PIMGrupo()
        Me.CteSI = New BIMControlesPriletec.PIMPanelCTE()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.InfoButton_AlturaEvacuacion_2 = New System.Windows.Forms.Button()
        Me.InfoButton_UsoSector_2 = New System.Windows.Forms.Button()
        Me.InfoButton_AlturaEvacuacion_1 = New System.Windows.Forms.Button()
        Me.InfoButton_UsoSector_1 = New System.Windows.Forms.Button()
        Me.InfoButton_ResistenciaFuego = New System.Windows.Forms.Button()
        Me.cteSI_valorSI3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.H_Resistencia_Fuego = New BIMControlesPriletec.PIMCheckBox()
        Me.SI_Altura_Evacuacion2 = New System.Windows.Forms.ComboBox()
        Me.SI_Situacion2 = New System.Windows.Forms.ComboBox()
        Me.SI_Uso2 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.H_Delimitacion_Sectores = New BIMControlesPriletec.PIMCheckBox()
        Me.SI_Altura_Evacuacion = New System.Windows.Forms.ComboBox()
        Me.SI_Situacion = New System.Windows.Forms.ComboBox()
        Me.SI_Uso = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cteSI_valorSI2 = New System.Windows.Forms.Label()
        Me.cteSI_valorSI1 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.InfoButton_PropagacionInterior = New System.Windows.Forms.Button()
        Me.H_Separacion_Viviendas = New BIMControlesPriletec.PIMCheckBox()
        Me.BtnCteSi = New System.Windows.Forms.Button()
        Me.PimCteHE = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHe = New System.Windows.Forms.Button()
        Me.CteHE = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_ValorHE = New System.Windows.Forms.Button()
        Me.BtnZonaClimatica = New System.Windows.Forms.Button()
        Me.InfoButton_TipoForjadoHE = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.HE_Tipo = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.HE_Zona_Climatica = New System.Windows.Forms.ComboBox()
        Me.cteHE_valorHE = New System.Windows.Forms.Label()
        Me.PanelCumpleUsuario = New BIMControlesPriletec.PIMGrupo()
        Me.PanelFiltros = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelListado = New BIMControlesPriletec.PIMGrupo()
        Me.ButtonLeyendaFamilias = New System.Windows.Forms.Button()
        Me.PimListaFamilias = New BIMControlesPriletec.PIMListaFamilias()
        Me.PanelBeneficios = New BIMControlesPriletec.PIMGrupo()
        Me.Ben_Termico = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_Ecologico = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_resistenciaFuego = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_ResistenciaHeladas = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Bnf_Estanqueidad = New BIMControlesPriletec.PIMItemBeneficio()
        Me.PimItemBeneficio5 = New BIMControlesPriletec.PIMItemBeneficio()
        Me.PanelFamilia = New BIMControlesPriletec.PIMFamilies()
        Me.PimGrupo1 = New BIMControlesPriletec.PIMGrupo()
        Me.CrearNuevo = New BIMControlesPriletec.PIMButtonAction()
        Me.SustituirAuto = New BIMControlesPriletec.PIMButtonAction()
        Me.SustituirManual = New BIMControlesPriletec.PIMButtonAction()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Leyenda = New System.Windows.Forms.Button()
        Me.PanelCumpleCaracteristicas = New BIMControlesPriletec.PIMGrupo()
        Me.InfoButton_TipoForjado = New System.Windows.Forms.Button()
        Me.H_Canto_Forjado = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Tipo = New BIMControlesPriletec.PIMCheckBox()
        Me.C_Canto_Forjado = New System.Windows.Forms.ComboBox()
        Me.C_Tipo = New System.Windows.Forms.ComboBox()
        Me.TextoSin = New System.Windows.Forms.Label()
        Me.Imagen = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnAtras = New BIMControlesPriletec.PIMButtonInf()
        Me.BtnAceptar = New BIMControlesPriletec.PIMButtonInf()
        Me.Logo = New BIMControlesPriletec.PIMLogotipo()
        Me.PanelOpciones.SuspendLayout()
        Me.PanelCumpleCTE.SuspendLayout()
        Me.PimGrupo3.SuspendLayout()
        Me.PimGrupo2.SuspendLayout()
        Me.PimCteHR.SuspendLayout()
        Me.CteHR.SuspendLayout()
        Me.PimCteSI.SuspendLayout()
        Me.CteSI.SuspendLayout()
        Me.PimCteHE.SuspendLayout()
        Me.CteHE.SuspendLayout()
        Me.PanelCumpleUsuario.SuspendLayout()
        Me.PanelListado.SuspendLayout()
        Me.PanelBeneficios.SuspendLayout()
        Me.PimGrupo1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelCumpleCaracteristicas.SuspendLayout()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarraSupForm
        '
        Me.BarraSupForm.Location = New System.Drawing.Point(120, 0)
        Me.BarraSupForm.Size = New System.Drawing.Size(777, 28)
        Me.BarraSupForm.Titulo = "SOLUCIONES CONSTRUCTIVAS PARA FORJADOS DE PRILETEC"
        Me.BarraSupForm.TituloAuto = False
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_ShowBotonAceptar = True
        Me.BarraEstado1._ARK_ShowBotoncancelar = False
        Me.BarraEstado1._ARK_ShowBotonGuardar = False
        Me.BarraEstado1._ARK_ShowNameProgram = True
        Me.BarraEstado1._ARK_ShowPaginaweb = True
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BarraEstado1.BackColorOnPanel = System.Drawing.Color.Empty
        Me.BarraEstado1.BackColorPanel = System.Drawing.Color.Empty
        Me.BarraEstado1.CopyRight = "Dalvifen"
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BarraEstado1.ForeColor = System.Drawing.Color.White
        Me.BarraEstado1.Location = New System.Drawing.Point(120, 876)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.PaginaWeb = "www.priletec.example"
        Me.BarraEstado1.Size = New System.Drawing.Size(777, 28)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 72
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1._ARK_LogoAuto = True
        Me.BandaSuperior1._ARK_Logotipo = InterfaceControls.BandaSuperior.Logotipo.priletec
        Me.BandaSuperior1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.BandaSuperior1.BorderWidth = 1
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.White
        Me.BandaSuperior1.Curvature = 0
        Me.BandaSuperior1.CurveMode = InterfaceControls.BandaSuperior.CornerCurveMode.All
        Me.BandaSuperior1.Descripcion = "Soluciones constructivas para forjados"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = InterfaceControls.BandaSuperior.LinearGradientMode.Vertical
        Me.BandaSuperior1.ImagenesCentrales = Nothing
        Me.BandaSuperior1.ImagenLateral = Nothing
        Me.BandaSuperior1.ImagenLateralOn = Nothing
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = InterfaceControls.BandaSuperior.Orientado.Horizontal
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(120, 904)
        Me.BandaSuperior1.TabIndex = 71
        Me.BandaSuperior1.Titulo = "FORJADOS DE PRILETEC"
        '
        'PanelOpciones
        '
        Me.PanelOpciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelOpciones.AutoScroll = True
        Me.PanelOpciones.Controls.Add(Me.PanelCumpleCTE)
        Me.PanelOpciones.Controls.Add(Me.PanelCumpleUsuario)
        Me.PanelOpciones.Controls.Add(Me.PanelListado)
        Me.PanelOpciones.Controls.Add(Me.PanelBeneficios)
        Me.PanelOpciones.Controls.Add(Me.PanelFamilia)
        Me.PanelOpciones.Controls.Add(Me.PimGrupo1)
        Me.PanelOpciones.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PanelOpciones.Location = New System.Drawing.Point(120, 300)
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PanelOpciones.Size = New System.Drawing.Size(776, 558)
        Me.PanelOpciones.TabIndex = 76
        Me.PanelOpciones.WrapContents = False
        '
        'PanelCumpleCTE
        '
        Me.PanelCumpleCTE.Checked = False
        Me.PanelCumpleCTE.Collapsable = False
        Me.PanelCumpleCTE.Collapsed = False
        Me.PanelCumpleCTE.Controls.Add(Me.PimGrupo3)
        Me.PanelCumpleCTE.Controls.Add(Me.PimGrupo2)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHR)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSI)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHE)
        Me.PanelCumpleCTE.Icon = Nothing
        Me.PanelCumpleCTE.Location = New System.Drawing.Point(13, 3)
        Me.PanelCumpleCTE.Name = "PanelCumpleCTE"
        Me.PanelCumpleCTE.Selectable = False
        Me.PanelCumpleCTE.Size = New System.Drawing.Size(740, 539)
        Me.PanelCumpleCTE.SubTitle = ""
        Me.PanelCumpleCTE.TabIndex = 1
        Me.PanelCumpleCTE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCTE.Title = "BUSCAR FORJADOS PARA EL PREDIMENSIONADO SEGÚN CTE:"
        '
        'PimGrupo3
        '
        Me.PimGrupo3.Checked = False
        Me.PimGrupo3.Collapsable = False
        Me.PimGrupo3.Collapsed = False
        Me.PimGrupo3.Controls.Add(Me.BtnCteSua)
        Me.PimGrupo3.Controls.Add(Me.PimPanelCTE2)
        Me.PimGrupo3.Icon = Nothing
        Me.PimGrupo3.Location = New System.Drawing.Point(6, 501)
        Me.PimGrupo3.Name = "PimGrupo3"
        Me.PimGrupo3.Selectable = True
        Me.PimGrupo3.Size = New System.Drawing.Size(383, 35)
        Me.PimGrupo3.SubTitle = ""
        Me.PimGrupo3.TabIndex = 107
        Me.PimGrupo3.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimGrupo3.Title = "CTE-SUA"
        '
        'BtnCteSua
        '
        Me.BtnCteSua.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteSua.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteSua.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteSua.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteSua.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteSua.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteSua.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteSua.ForeColor = System.Drawing.Color.White
        Me.BtnCteSua.Location = New System.Drawing.Point(345, 2)
        Me.BtnCteSua.Name = "BtnCteSua"
        Me.BtnCteSua.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSua.TabIndex = 106
        Me.BtnCteSua.Text = "VER"
        Me.BtnCteSua.UseVisualStyleBackColor = False
        '
        'PimPanelCTE2
        '
        Me.PimPanelCTE2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PimPanelCTE2.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SUA
        Me.PimPanelCTE2.ControlValor = Nothing
        Me.PimPanelCTE2.Location = New System.Drawing.Point(5, 25)
        Me.PimPanelCTE2.Name = "PimPanelCTE2"
        Me.PimPanelCTE2.NombreValor = "SI - EI"
        Me.PimPanelCTE2.Operador = ">="
        Me.PimPanelCTE2.Size = New System.Drawing.Size(375, 5)
        Me.PimPanelCTE2.TabIndex = 104
        Me.PimPanelCTE2.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.PimPanelCTE2.Value = Nothing
        '
        'PimGrupo2
        '
        Me.PimGrupo2.Checked = False
        Me.PimGrupo2.Collapsable = False
        Me.PimGrupo2.Collapsed = False
        Me.PimGrupo2.Controls.Add(Me.BtnCteSe)
        Me.PimGrupo2.Controls.Add(Me.PimPanelCTE1)
        Me.PimGrupo2.Icon = Nothing
        Me.PimGrupo2.Location = New System.Drawing.Point(6, 462)
        Me.PimGrupo2.Name = "PimGrupo2"
        Me.PimGrupo2.Selectable = True
        Me.PimGrupo2.Size = New System.Drawing.Size(383, 35)
        Me.PimGrupo2.SubTitle = ""
        Me.PimGrupo2.TabIndex = 106
        Me.PimGrupo2.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimGrupo2.Title = "CTE-SE"
        '
        'BtnCteSe
        '
        Me.BtnCteSe.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteSe.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteSe.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteSe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteSe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteSe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteSe.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteSe.ForeColor = System.Drawing.Color.White
        Me.BtnCteSe.Location = New System.Drawing.Point(345, 2)
        Me.BtnCteSe.Name = "BtnCteSe"
        Me.BtnCteSe.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSe.TabIndex = 106
        Me.BtnCteSe.Text = "VER"
        Me.BtnCteSe.UseVisualStyleBackColor = False
        '
        'PimPanelCTE1
        '
        Me.PimPanelCTE1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PimPanelCTE1.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SUA
        Me.PimPanelCTE1.ControlValor = Nothing
        Me.PimPanelCTE1.Location = New System.Drawing.Point(5, 25)
        Me.PimPanelCTE1.Name = "PimPanelCTE1"
        Me.PimPanelCTE1.NombreValor = "SI - EI"
        Me.PimPanelCTE1.Operador = ">="
        Me.PimPanelCTE1.Size = New System.Drawing.Size(375, 5)
        Me.PimPanelCTE1.TabIndex = 104
        Me.PimPanelCTE1.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.PimPanelCTE1.Value = Nothing
        '
        'PimCteHR
        '
        Me.PimCteHR.Checked = False
        Me.PimCteHR.Collapsable = False
        Me.PimCteHR.Collapsed = False
        Me.PimCteHR.Controls.Add(Me.BtnCteHr)
        Me.PimCteHR.Controls.Add(Me.CteHR)
        Me.PimCteHR.Icon = Nothing
        Me.PimCteHR.Location = New System.Drawing.Point(6, 26)
        Me.PimCteHR.Name = "PimCteHR"
        Me.PimCteHR.Selectable = True
        Me.PimCteHR.Size = New System.Drawing.Size(383, 432)
        Me.PimCteHR.SubTitle = ""
        Me.PimCteHR.TabIndex = 3
        Me.PimCteHR.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteHR.Title = "CTE-HR"
        '
        'BtnCteHr
        '
        Me.BtnCteHr.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteHr.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteHr.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteHr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteHr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteHr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteHr.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteHr.ForeColor = System.Drawing.Color.White
        Me.BtnCteHr.Location = New System.Drawing.Point(345, 2)
        Me.BtnCteHr.Name = "BtnCteHr"
        Me.BtnCteHr.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHr.TabIndex = 157
        Me.BtnCteHr.Text = "VER"
        Me.BtnCteHr.UseVisualStyleBackColor = False
        '
        'CteHR
        '
        Me.CteHR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CteHR.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HR
        Me.CteHR.Controls.Add(Me.H_HR_Otras)
        Me.CteHR.Controls.Add(Me.H_HR_Silensis)
        Me.CteHR.Controls.Add(Me.InfoButton_Tipos)
        Me.CteHR.Controls.Add(Me.InfoButton_ExigenciaHR)
        Me.CteHR.Controls.Add(Me.ButtonBuscarHR)
        Me.CteHR.Controls.Add(Me.cteHR_TechoARa)
        Me.CteHR.Controls.Add(Me.InfoButton_TipoForjadoHR)
        Me.CteHR.Controls.Add(Me.cteHR_ForjadoRa)
        Me.CteHR.Controls.Add(Me.H_HR_OpcionSimplificada)
        Me.CteHR.Controls.Add(Me.Label29)
        Me.CteHR.Controls.Add(Me.Label28)
        Me.CteHR.Controls.Add(Me.Label27)
        Me.CteHR.Controls.Add(Me.cteHR_SueloAL)
        Me.CteHR.Controls.Add(Me.cteHR_SueloAR)
        Me.CteHR.Controls.Add(Me.cteHR_ForjadoM)
        Me.CteHR.Controls.Add(Me.Label21)
        Me.CteHR.Controls.Add(Me.Label20)
        Me.CteHR.Controls.Add(Me.Label19)
        Me.CteHR.Controls.Add(Me.Label16)
        Me.CteHR.Controls.Add(Me.Label11)
        Me.CteHR.Controls.Add(Me.Label9)
        Me.CteHR.Controls.Add(Me.cteHR_SueloTecho)
        Me.CteHR.Controls.Add(Me.cteHR_L)
        Me.CteHR.Controls.Add(Me.cteHR_Ra)
        Me.CteHR.Controls.Add(Me.cteHR_m)
        Me.CteHR.Controls.Add(Me.H_HR_OpcionGeneral)
        Me.CteHR.Controls.Add(Me.InfoButton_ValorHR)
        Me.CteHR.Controls.Add(Me.Label17)
        Me.CteHR.Controls.Add(Me.Label13)
        Me.CteHR.Controls.Add(Me.Label10)
        Me.CteHR.Controls.Add(Me.Label1)
        Me.CteHR.Controls.Add(Me.B_Silensis)
        Me.CteHR.Controls.Add(Me.Label26)
        Me.CteHR.Controls.Add(Me.cteHR_valorHR)
        Me.CteHR.Controls.Add(Me.Label7)
        Me.CteHR.Controls.Add(Me.HR_TipoForjado)
        Me.CteHR.ControlValor = Me.cteHR_valorHR
        Me.CteHR.Location = New System.Drawing.Point(4, 25)
        Me.CteHR.Name = "CteHR"
        Me.CteHR.NombreValor = "Dnta"
        Me.CteHR.Operador = "="
        Me.CteHR.Size = New System.Drawing.Size(375, 404)
        Me.CteHR.TabIndex = 8
        Me.CteHR.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.CteHR.Value = Nothing
        '
        'H_HR_Otras
        '
        Me.H_HR_Otras.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_HR_Otras.AutoSize = True
        Me.H_HR_Otras.BackColor = System.Drawing.Color.Transparent
        Me.H_HR_Otras.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_HR_Otras.FlatAppearance.BorderSize = 0
        Me.H_HR_Otras.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_HR_Otras.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_HR_Otras.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_HR_Otras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_HR_Otras.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_HR_Otras.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_HR_Otras.Image = CType(resources.GetObject("H_HR_Otras.Image"), System.Drawing.Image)
        Me.H_HR_Otras.Location = New System.Drawing.Point(39, 165)
        Me.H_HR_Otras.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HR_Otras.Name = "H_HR_Otras"
        Me.H_HR_Otras.Size = New System.Drawing.Size(112, 25)
        Me.H_HR_Otras.Small = True
        Me.H_HR_Otras.TabIndex = 275
        Me.H_HR_Otras.Text = "Otros forjados"
        Me.H_HR_Otras.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HR_Otras.UseVisualStyleBackColor = False
        '
        'H_HR_Silensis
        '
        Me.H_HR_Silensis.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_HR_Silensis.AutoSize = True
        Me.H_HR_Silensis.BackColor = System.Drawing.Color.Transparent
        Me.H_HR_Silensis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_HR_Silensis.FlatAppearance.BorderSize = 0
        Me.H_HR_Silensis.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_HR_Silensis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_HR_Silensis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_HR_Silensis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_HR_Silensis.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_HR_Silensis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_HR_Silensis.Image = CType(resources.GetObject("H_HR_Silensis.Image"), System.Drawing.Image)
        Me.H_HR_Silensis.Location = New System.Drawing.Point(39, 142)
        Me.H_HR_Silensis.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HR_Silensis.Name = "H_HR_Silensis"
        Me.H_HR_Silensis.Size = New System.Drawing.Size(192, 25)
        Me.H_HR_Silensis.Small = True
        Me.H_HR_Silensis.TabIndex = 274
        Me.H_HR_Silensis.Text = "Forjados Herramienta Silensis"
        Me.H_HR_Silensis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HR_Silensis.UseVisualStyleBackColor = False
        '
        'InfoButton_Tipos
        '
        Me.InfoButton_Tipos.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Tipos.FlatAppearance.BorderSize = 0
        Me.InfoButton_Tipos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Tipos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Tipos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_Tipos.Image = CType(resources.GetObject("InfoButton_Tipos.Image"), System.Drawing.Image)
        Me.InfoButton_Tipos.Location = New System.Drawing.Point(281, 308)
        Me.InfoButton_Tipos.Name = "InfoButton_Tipos"
        Me.InfoButton_Tipos.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_Tipos.TabIndex = 273
        Me.InfoButton_Tipos.UseVisualStyleBackColor = False
        '
        'InfoButton_ExigenciaHR
        '
        Me.InfoButton_ExigenciaHR.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ExigenciaHR.FlatAppearance.BorderSize = 0
        Me.InfoButton_ExigenciaHR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ExigenciaHR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ExigenciaHR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ExigenciaHR.Image = CType(resources.GetObject("InfoButton_ExigenciaHR.Image"), System.Drawing.Image)
        Me.InfoButton_ExigenciaHR.Location = New System.Drawing.Point(351, 47)
        Me.InfoButton_ExigenciaHR.Name = "InfoButton_ExigenciaHR"
        Me.InfoButton_ExigenciaHR.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ExigenciaHR.TabIndex = 270
        Me.InfoButton_ExigenciaHR.UseVisualStyleBackColor = False
        '
        'ButtonBuscarHR
        '
        Me.ButtonBuscarHR.Location = New System.Drawing.Point(255, 224)
        Me.ButtonBuscarHR.Name = "ButtonBuscarHR"
        Me.ButtonBuscarHR.Size = New System.Drawing.Size(90, 23)
        Me.ButtonBuscarHR.TabIndex = 269
        Me.ButtonBuscarHR.Text = "Actualizar filtro"
        Me.ButtonBuscarHR.UseVisualStyleBackColor = True
        '
        'cteHR_TechoARa
        '
        Me.cteHR_TechoARa.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_TechoARa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_TechoARa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_TechoARa.ForeColor = System.Drawing.Color.Black
        Me.cteHR_TechoARa.Location = New System.Drawing.Point(283, 379)
        Me.cteHR_TechoARa.MaximumSize = New System.Drawing.Size(80, 65)
        Me.cteHR_TechoARa.Name = "cteHR_TechoARa"
        Me.cteHR_TechoARa.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.cteHR_TechoARa.Size = New System.Drawing.Size(70, 21)
        Me.cteHR_TechoARa.TabIndex = 267
        Me.cteHR_TechoARa.Text = "-"
        Me.cteHR_TechoARa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoButton_TipoForjadoHR
        '
        Me.InfoButton_TipoForjadoHR.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjadoHR.FlatAppearance.BorderSize = 0
        Me.InfoButton_TipoForjadoHR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjadoHR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjadoHR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_TipoForjadoHR.Image = CType(resources.GetObject("InfoButton_TipoForjadoHR.Image"), System.Drawing.Image)
        Me.InfoButton_TipoForjadoHR.Location = New System.Drawing.Point(351, 9)
        Me.InfoButton_TipoForjadoHR.Name = "InfoButton_TipoForjadoHR"
        Me.InfoButton_TipoForjadoHR.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_TipoForjadoHR.TabIndex = 129
        Me.InfoButton_TipoForjadoHR.UseVisualStyleBackColor = False
        '
        'cteHR_ForjadoRa
        '
        Me.cteHR_ForjadoRa.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_ForjadoRa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_ForjadoRa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_ForjadoRa.ForeColor = System.Drawing.Color.Black
        Me.cteHR_ForjadoRa.Location = New System.Drawing.Point(67, 379)
        Me.cteHR_ForjadoRa.MaximumSize = New System.Drawing.Size(80, 65)
        Me.cteHR_ForjadoRa.Name = "cteHR_ForjadoRa"
        Me.cteHR_ForjadoRa.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.cteHR_ForjadoRa.Size = New System.Drawing.Size(76, 21)
        Me.cteHR_ForjadoRa.TabIndex = 266
        Me.cteHR_ForjadoRa.Text = "52"
        Me.cteHR_ForjadoRa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H_HR_OpcionSimplificada
        '
        Me.H_HR_OpcionSimplificada.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_HR_OpcionSimplificada.AutoSize = True
        Me.H_HR_OpcionSimplificada.BackColor = System.Drawing.Color.Transparent
        Me.H_HR_OpcionSimplificada.Checked = True
        Me.H_HR_OpcionSimplificada.CheckState = System.Windows.Forms.CheckState.Checked
        Me.H_HR_OpcionSimplificada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_HR_OpcionSimplificada.FlatAppearance.BorderSize = 0
        Me.H_HR_OpcionSimplificada.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_HR_OpcionSimplificada.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_HR_OpcionSimplificada.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_HR_OpcionSimplificada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_HR_OpcionSimplificada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_HR_OpcionSimplificada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.H_HR_OpcionSimplificada.Image = CType(resources.GetObject("H_HR_OpcionSimplificada.Image"), System.Drawing.Image)
        Me.H_HR_OpcionSimplificada.Location = New System.Drawing.Point(17, 279)
        Me.H_HR_OpcionSimplificada.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HR_OpcionSimplificada.Name = "H_HR_OpcionSimplificada"
        Me.H_HR_OpcionSimplificada.Size = New System.Drawing.Size(143, 25)
        Me.H_HR_OpcionSimplificada.Small = True
        Me.H_HR_OpcionSimplificada.TabIndex = 265
        Me.H_HR_OpcionSimplificada.Text = "Opción simplificada"
        Me.H_HR_OpcionSimplificada.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HR_OpcionSimplificada.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Gainsboro
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(283, 335)
        Me.Label29.MaximumSize = New System.Drawing.Size(80, 65)
        Me.Label29.Name = "Label29"
        Me.Label29.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Label29.Size = New System.Drawing.Size(70, 23)
        Me.Label29.TabIndex = 264
        Me.Label29.Text = "Techo"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Gainsboro
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(156, 335)
        Me.Label28.MaximumSize = New System.Drawing.Size(128, 65)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Label28.Size = New System.Drawing.Size(128, 23)
        Me.Label28.TabIndex = 263
        Me.Label28.Text = "Suelo"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(3, 335)
        Me.Label27.MaximumSize = New System.Drawing.Size(144, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Label27.Size = New System.Drawing.Size(140, 23)
        Me.Label27.TabIndex = 262
        Me.Label27.Text = "Forjado"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cteHR_SueloAL
        '
        Me.cteHR_SueloAL.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_SueloAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_SueloAL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_SueloAL.ForeColor = System.Drawing.Color.Black
        Me.cteHR_SueloAL.Location = New System.Drawing.Point(219, 379)
        Me.cteHR_SueloAL.MaximumSize = New System.Drawing.Size(65, 65)
        Me.cteHR_SueloAL.Name = "cteHR_SueloAL"
        Me.cteHR_SueloAL.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_SueloAL.Size = New System.Drawing.Size(65, 21)
        Me.cteHR_SueloAL.TabIndex = 261
        Me.cteHR_SueloAL.Tag = "Alw (suelo)"
        Me.cteHR_SueloAL.Text = "-"
        Me.cteHR_SueloAL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cteHR_SueloAR
        '
        Me.cteHR_SueloAR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_SueloAR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_SueloAR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_SueloAR.ForeColor = System.Drawing.Color.Black
        Me.cteHR_SueloAR.Location = New System.Drawing.Point(156, 379)
        Me.cteHR_SueloAR.MaximumSize = New System.Drawing.Size(65, 65)
        Me.cteHR_SueloAR.Name = "cteHR_SueloAR"
        Me.cteHR_SueloAR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_SueloAR.Size = New System.Drawing.Size(65, 21)
        Me.cteHR_SueloAR.TabIndex = 260
        Me.cteHR_SueloAR.Tag = "Ara (suelo)"
        Me.cteHR_SueloAR.Text = "-"
        Me.cteHR_SueloAR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cteHR_ForjadoM
        '
        Me.cteHR_ForjadoM.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_ForjadoM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_ForjadoM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_ForjadoM.ForeColor = System.Drawing.Color.Black
        Me.cteHR_ForjadoM.Location = New System.Drawing.Point(3, 379)
        Me.cteHR_ForjadoM.MaximumSize = New System.Drawing.Size(65, 65)
        Me.cteHR_ForjadoM.Name = "cteHR_ForjadoM"
        Me.cteHR_ForjadoM.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_ForjadoM.Size = New System.Drawing.Size(65, 21)
        Me.cteHR_ForjadoM.TabIndex = 259
        Me.cteHR_ForjadoM.Tag = "Masa (Forjado)"
        Me.cteHR_ForjadoM.Text = "300"
        Me.cteHR_ForjadoM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Gainsboro
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(283, 357)
        Me.Label21.MaximumSize = New System.Drawing.Size(80, 65)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.Label21.Size = New System.Drawing.Size(70, 23)
        Me.Label21.TabIndex = 258
        Me.Label21.Text = "ΔRA (dBA)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Gainsboro
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(219, 357)
        Me.Label20.MaximumSize = New System.Drawing.Size(65, 65)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.Label20.Size = New System.Drawing.Size(65, 23)
        Me.Label20.TabIndex = 257
        Me.Label20.Text = "ΔLw (dB)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Gainsboro
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(156, 357)
        Me.Label19.MaximumSize = New System.Drawing.Size(65, 65)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.Label19.Size = New System.Drawing.Size(65, 23)
        Me.Label19.TabIndex = 256
        Me.Label19.Tag = ""
        Me.Label19.Text = "ΔRA (dBA)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(67, 357)
        Me.Label16.MaximumSize = New System.Drawing.Size(80, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.Label16.Size = New System.Drawing.Size(76, 23)
        Me.Label16.TabIndex = 255
        Me.Label16.Text = "RA (dBA)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(3, 357)
        Me.Label11.MaximumSize = New System.Drawing.Size(65, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.Label11.Size = New System.Drawing.Size(65, 23)
        Me.Label11.TabIndex = 254
        Me.Label11.Text = "m (Kg/m²)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(42, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(233, 15)
        Me.Label9.TabIndex = 253
        Me.Label9.Text = "Información tipo de forjado / suelo / techo"
        '
        'cteHR_SueloTecho
        '
        Me.cteHR_SueloTecho.FormattingEnabled = True
        Me.cteHR_SueloTecho.Location = New System.Drawing.Point(158, 379)
        Me.cteHR_SueloTecho.Name = "cteHR_SueloTecho"
        Me.cteHR_SueloTecho.Separador = "  -  "
        Me.cteHR_SueloTecho.Size = New System.Drawing.Size(212, 21)
        Me.cteHR_SueloTecho.TabIndex = 268
        '
        'cteHR_L
        '
        Me.cteHR_L.Enabled = False
        Me.cteHR_L.Location = New System.Drawing.Point(164, 255)
        Me.cteHR_L.Name = "cteHR_L"
        Me.cteHR_L.Size = New System.Drawing.Size(80, 20)
        Me.cteHR_L.TabIndex = 234
        Me.cteHR_L.Tag = "Lnt,w"
        Me.cteHR_L.Text = "99"
        Me.cteHR_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cteHR_Ra
        '
        Me.cteHR_Ra.Enabled = False
        Me.cteHR_Ra.Location = New System.Drawing.Point(164, 226)
        Me.cteHR_Ra.Name = "cteHR_Ra"
        Me.cteHR_Ra.Size = New System.Drawing.Size(80, 20)
        Me.cteHR_Ra.TabIndex = 233
        Me.cteHR_Ra.Tag = "Ra (Forjado)"
        Me.cteHR_Ra.Text = "0"
        Me.cteHR_Ra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cteHR_m
        '
        Me.cteHR_m.Enabled = False
        Me.cteHR_m.Location = New System.Drawing.Point(164, 197)
        Me.cteHR_m.Name = "cteHR_m"
        Me.cteHR_m.Size = New System.Drawing.Size(80, 20)
        Me.cteHR_m.TabIndex = 232
        Me.cteHR_m.Tag = "Masa (Forjado)"
        Me.cteHR_m.Text = "0"
        Me.cteHR_m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'H_HR_OpcionGeneral
        '
        Me.H_HR_OpcionGeneral.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_HR_OpcionGeneral.AutoSize = True
        Me.H_HR_OpcionGeneral.BackColor = System.Drawing.Color.Transparent
        Me.H_HR_OpcionGeneral.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_HR_OpcionGeneral.FlatAppearance.BorderSize = 0
        Me.H_HR_OpcionGeneral.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_HR_OpcionGeneral.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_HR_OpcionGeneral.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_HR_OpcionGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_HR_OpcionGeneral.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_HR_OpcionGeneral.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_HR_OpcionGeneral.Image = CType(resources.GetObject("H_HR_OpcionGeneral.Image"), System.Drawing.Image)
        Me.H_HR_OpcionGeneral.Location = New System.Drawing.Point(18, 114)
        Me.H_HR_OpcionGeneral.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HR_OpcionGeneral.Name = "H_HR_OpcionGeneral"
        Me.H_HR_OpcionGeneral.Size = New System.Drawing.Size(118, 25)
        Me.H_HR_OpcionGeneral.Small = True
        Me.H_HR_OpcionGeneral.TabIndex = 231
        Me.H_HR_OpcionGeneral.Text = "Opción general"
        Me.H_HR_OpcionGeneral.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HR_OpcionGeneral.UseVisualStyleBackColor = False
        '
        'InfoButton_ValorHR
        '
        Me.InfoButton_ValorHR.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHR.FlatAppearance.BorderSize = 0
        Me.InfoButton_ValorHR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ValorHR.Image = CType(resources.GetObject("InfoButton_ValorHR.Image"), System.Drawing.Image)
        Me.InfoButton_ValorHR.Location = New System.Drawing.Point(286, 87)
        Me.InfoButton_ValorHR.Name = "InfoButton_ValorHR"
        Me.InfoButton_ValorHR.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHR.TabIndex = 230
        Me.InfoButton_ValorHR.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(15, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(270, 15)
        Me.Label17.TabIndex = 229
        Me.Label17.Text = "Valor HR según el método de verificación acústica"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(94, 258)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 228
        Me.Label13.Text = "Ln,w (dBA)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(105, 229)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 227
        Me.Label10.Text = "RA (dBA):"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(105, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 226
        Me.Label1.Text = "m (Kg/m²):"
        '
        'B_Silensis
        '
        Me.B_Silensis.Location = New System.Drawing.Point(159, 116)
        Me.B_Silensis.Name = "B_Silensis"
        Me.B_Silensis.Size = New System.Drawing.Size(186, 23)
        Me.B_Silensis.TabIndex = 225
        Me.B_Silensis.Text = "Forjados Herramienta Silensis"
        Me.B_Silensis.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(30, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 15)
        Me.Label26.TabIndex = 151
        Me.Label26.Text = "Tipo de forjado:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHR_valorHR
        '
        Me.cteHR_valorHR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_valorHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_valorHR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_valorHR.ForeColor = System.Drawing.Color.Black
        Me.cteHR_valorHR.Location = New System.Drawing.Point(245, 38)
        Me.cteHR_valorHR.Name = "cteHR_valorHR"
        Me.cteHR_valorHR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_valorHR.Size = New System.Drawing.Size(100, 32)
        Me.cteHR_valorHR.TabIndex = 114
        Me.cteHR_valorHR.Tag = ""
        Me.cteHR_valorHR.Text = "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cteHR_valorHR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(161, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 15)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "Exigencia HR:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HR_TipoForjado
        '
        Me.HR_TipoForjado.DisplayMember = "1"
        Me.HR_TipoForjado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HR_TipoForjado.Location = New System.Drawing.Point(127, 8)
        Me.HR_TipoForjado.Name = "HR_TipoForjado"
        Me.HR_TipoForjado.Size = New System.Drawing.Size(218, 23)
        Me.HR_TipoForjado.TabIndex = 90
        Me.HR_TipoForjado.Tag = "Tipo de forjado"
        Me.HR_TipoForjado.ValueMember = "0"
        '
        'PimCteSI
        '
        Me.PimCteSI.Checked = False
        Me.PimCteSI.Collapsable = False
        Me.PimCteSI.Collapsed = False
        Me.PimCteSI.Controls.Add(Me.CteSI)
        Me.PimCteSI.Controls.Add(Me.BtnCteSi)
        Me.PimCteSI.Icon = Nothing
        Me.PimCteSI.Location = New System.Drawing.Point(395, 26)
        Me.PimCteSI.Name = "PimCteSI"
        Me.PimCteSI.Selectable = True
        Me.PimCteSI.Size = New System.Drawing.Size(338, 385)
        Me.PimCteSI.SubTitle = ""
        Me.PimCteSI.TabIndex = 5
        Me.PimCteSI.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteSI.Title = "CTE-SI"
        '
        'CteSI
        '
        Me.CteSI.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SUA
        Me.CteSI.Controls.Add(Me.Label33)
        Me.CteSI.Controls.Add(Me.InfoButton_AlturaEvacuacion_2)
        Me.CteSI.Controls.Add(Me.InfoButton_UsoSector_2)
        Me.CteSI.Controls.Add(Me.InfoButton_AlturaEvacuacion_1)
        Me.CteSI.Controls.Add(Me.InfoButton_UsoSector_1)
        Me.CteSI.Controls.Add(Me.InfoButton_ResistenciaFuego)
        Me.CteSI.Controls.Add(Me.cteSI_valorSI3)
        Me.CteSI.Controls.Add(Me.Label12)
        Me.CteSI.Controls.Add(Me.Label25)
        Me.CteSI.Controls.Add(Me.Label24)
        Me.CteSI.Controls.Add(Me.Label23)
        Me.CteSI.Controls.Add(Me.H_Resistencia_Fuego)
        Me.CteSI.Controls.Add(Me.SI_Altura_Evacuacion2)
        Me.CteSI.Controls.Add(Me.SI_Situacion2)
        Me.CteSI.Controls.Add(Me.SI_Uso2)
        Me.CteSI.Controls.Add(Me.Label14)
        Me.CteSI.Controls.Add(Me.Label18)
        Me.CteSI.Controls.Add(Me.Label22)
        Me.CteSI.Controls.Add(Me.H_Delimitacion_Sectores)
        Me.CteSI.Controls.Add(Me.SI_Altura_Evacuacion)
        Me.CteSI.Controls.Add(Me.SI_Situacion)
        Me.CteSI.Controls.Add(Me.SI_Uso)
        Me.CteSI.Controls.Add(Me.Label30)
        Me.CteSI.Controls.Add(Me.cteSI_valorSI2)
        Me.CteSI.Controls.Add(Me.cteSI_valorSI1)
        Me.CteSI.Controls.Add(Me.Label32)
        Me.CteSI.Controls.Add(Me.InfoButton_PropagacionInterior)
        Me.CteSI.Controls.Add(Me.H_Separacion_Viviendas)
        Me.CteSI.ControlValor = Nothing
        Me.CteSI.Location = New System.Drawing.Point(5, 25)
        Me.CteSI.Name = "CteSI"
        Me.CteSI.NombreValor = Nothing
        Me.CteSI.Operador = "="
        Me.CteSI.Size = New System.Drawing.Size(331, 357)
        Me.CteSI.TabIndex = 199
        Me.CteSI.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.CteSI.Value = Nothing
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(19, 7)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 13)
        Me.Label33.TabIndex = 250
        Me.Label33.Text = "Propagación interior:"
        '
        'InfoButton_AlturaEvacuacion_2
        '
        Me.InfoButton_AlturaEvacuacion_2.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_2.FlatAppearance.BorderSize = 0
        Me.InfoButton_AlturaEvacuacion_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_AlturaEvacuacion_2.Image = CType(resources.GetObject("InfoButton_AlturaEvacuacion_2.Image"), System.Drawing.Image)
        Me.InfoButton_AlturaEvacuacion_2.Location = New System.Drawing.Point(306, 301)
        Me.InfoButton_AlturaEvacuacion_2.Name = "InfoButton_AlturaEvacuacion_2"
        Me.InfoButton_AlturaEvacuacion_2.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_AlturaEvacuacion_2.TabIndex = 249
        Me.InfoButton_AlturaEvacuacion_2.UseVisualStyleBackColor = False
        '
        'InfoButton_UsoSector_2
        '
        Me.InfoButton_UsoSector_2.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_2.FlatAppearance.BorderSize = 0
        Me.InfoButton_UsoSector_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_UsoSector_2.Image = CType(resources.GetObject("InfoButton_UsoSector_2.Image"), System.Drawing.Image)
        Me.InfoButton_UsoSector_2.Location = New System.Drawing.Point(306, 243)
        Me.InfoButton_UsoSector_2.Name = "InfoButton_UsoSector_2"
        Me.InfoButton_UsoSector_2.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_UsoSector_2.TabIndex = 248
        Me.InfoButton_UsoSector_2.UseVisualStyleBackColor = False
        '
        'InfoButton_AlturaEvacuacion_1
        '
        Me.InfoButton_AlturaEvacuacion_1.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_1.FlatAppearance.BorderSize = 0
        Me.InfoButton_AlturaEvacuacion_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_AlturaEvacuacion_1.Image = CType(resources.GetObject("InfoButton_AlturaEvacuacion_1.Image"), System.Drawing.Image)
        Me.InfoButton_AlturaEvacuacion_1.Location = New System.Drawing.Point(306, 159)
        Me.InfoButton_AlturaEvacuacion_1.Name = "InfoButton_AlturaEvacuacion_1"
        Me.InfoButton_AlturaEvacuacion_1.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_AlturaEvacuacion_1.TabIndex = 247
        Me.InfoButton_AlturaEvacuacion_1.UseVisualStyleBackColor = False
        '
        'InfoButton_UsoSector_1
        '
        Me.InfoButton_UsoSector_1.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_1.FlatAppearance.BorderSize = 0
        Me.InfoButton_UsoSector_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_UsoSector_1.Image = CType(resources.GetObject("InfoButton_UsoSector_1.Image"), System.Drawing.Image)
        Me.InfoButton_UsoSector_1.Location = New System.Drawing.Point(306, 101)
        Me.InfoButton_UsoSector_1.Name = "InfoButton_UsoSector_1"
        Me.InfoButton_UsoSector_1.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_UsoSector_1.TabIndex = 246
        Me.InfoButton_UsoSector_1.UseVisualStyleBackColor = False
        '
        'InfoButton_ResistenciaFuego
        '
        Me.InfoButton_ResistenciaFuego.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ResistenciaFuego.FlatAppearance.BorderSize = 0
        Me.InfoButton_ResistenciaFuego.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ResistenciaFuego.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ResistenciaFuego.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ResistenciaFuego.Image = CType(resources.GetObject("InfoButton_ResistenciaFuego.Image"), System.Drawing.Image)
        Me.InfoButton_ResistenciaFuego.Location = New System.Drawing.Point(237, 217)
        Me.InfoButton_ResistenciaFuego.Name = "InfoButton_ResistenciaFuego"
        Me.InfoButton_ResistenciaFuego.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ResistenciaFuego.TabIndex = 244
        Me.InfoButton_ResistenciaFuego.UseVisualStyleBackColor = False
        '
        'cteSI_valorSI3
        '
        Me.cteSI_valorSI3.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_valorSI3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_valorSI3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_valorSI3.ForeColor = System.Drawing.Color.Black
        Me.cteSI_valorSI3.Location = New System.Drawing.Point(180, 329)
        Me.cteSI_valorSI3.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteSI_valorSI3.MinimumSize = New System.Drawing.Size(120, 23)
        Me.cteSI_valorSI3.Name = "cteSI_valorSI3"
        Me.cteSI_valorSI3.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_valorSI3.Size = New System.Drawing.Size(120, 23)
        Me.cteSI_valorSI3.TabIndex = 236
        Me.cteSI_valorSI3.Tag = "R (min) ≥ %VALOR%"
        Me.cteSI_valorSI3.Text = "-"
        Me.cteSI_valorSI3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(126, 333)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 15)
        Me.Label12.TabIndex = 235
        Me.Label12.Text = "Valor SI:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(80, 245)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(81, 15)
        Me.Label25.TabIndex = 243
        Me.Label25.Text = "Uso del sector"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(70, 274)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 15)
        Me.Label24.TabIndex = 242
        Me.Label24.Text = "Situación sector"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(43, 303)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(118, 15)
        Me.Label23.TabIndex = 241
        Me.Label23.Text = "Altura de evacuación"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'H_Resistencia_Fuego
        '
        Me.H_Resistencia_Fuego.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Resistencia_Fuego.AutoSize = True
        Me.H_Resistencia_Fuego.BackColor = System.Drawing.Color.Transparent
        Me.H_Resistencia_Fuego.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Resistencia_Fuego.FlatAppearance.BorderSize = 0
        Me.H_Resistencia_Fuego.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Resistencia_Fuego.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Resistencia_Fuego.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Resistencia_Fuego.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Resistencia_Fuego.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Resistencia_Fuego.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Resistencia_Fuego.Image = CType(resources.GetObject("H_Resistencia_Fuego.Image"), System.Drawing.Image)
        Me.H_Resistencia_Fuego.Location = New System.Drawing.Point(15, 214)
        Me.H_Resistencia_Fuego.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Resistencia_Fuego.Name = "H_Resistencia_Fuego"
        Me.H_Resistencia_Fuego.Size = New System.Drawing.Size(225, 25)
        Me.H_Resistencia_Fuego.Small = True
        Me.H_Resistencia_Fuego.TabIndex = 240
        Me.H_Resistencia_Fuego.Text = "Resistencia al fuego de la estructura"
        Me.H_Resistencia_Fuego.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Resistencia_Fuego.UseVisualStyleBackColor = False
        '
        'SI_Altura_Evacuacion2
        '
        Me.SI_Altura_Evacuacion2.DisplayMember = "1"
        Me.SI_Altura_Evacuacion2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Altura_Evacuacion2.Location = New System.Drawing.Point(167, 300)
        Me.SI_Altura_Evacuacion2.Name = "SI_Altura_Evacuacion2"
        Me.SI_Altura_Evacuacion2.Size = New System.Drawing.Size(133, 23)
        Me.SI_Altura_Evacuacion2.TabIndex = 239
        Me.SI_Altura_Evacuacion2.Tag = "ALTURA DE EVACUACIÓN"
        Me.SI_Altura_Evacuacion2.ValueMember = "0"
        '
        'SI_Situacion2
        '
        Me.SI_Situacion2.DisplayMember = "1"
        Me.SI_Situacion2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Situacion2.Location = New System.Drawing.Point(167, 271)
        Me.SI_Situacion2.Name = "SI_Situacion2"
        Me.SI_Situacion2.Size = New System.Drawing.Size(133, 23)
        Me.SI_Situacion2.TabIndex = 238
        Me.SI_Situacion2.Tag = "SITUACIÓN RECINTO"
        Me.SI_Situacion2.ValueMember = "0"
        '
        'SI_Uso2
        '
        Me.SI_Uso2.DisplayMember = "1"
        Me.SI_Uso2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Uso2.Location = New System.Drawing.Point(167, 242)
        Me.SI_Uso2.Name = "SI_Uso2"
        Me.SI_Uso2.Size = New System.Drawing.Size(133, 23)
        Me.SI_Uso2.TabIndex = 237
        Me.SI_Uso2.Tag = "USO"
        Me.SI_Uso2.ValueMember = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(80, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 15)
        Me.Label14.TabIndex = 234
        Me.Label14.Text = "Uso del sector"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(70, 132)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 15)
        Me.Label18.TabIndex = 233
        Me.Label18.Text = "Situación sector"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(43, 161)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(118, 15)
        Me.Label22.TabIndex = 232
        Me.Label22.Text = "Altura de evacuación"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'H_Delimitacion_Sectores
        '
        Me.H_Delimitacion_Sectores.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Delimitacion_Sectores.AutoSize = True
        Me.H_Delimitacion_Sectores.BackColor = System.Drawing.Color.Transparent
        Me.H_Delimitacion_Sectores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Delimitacion_Sectores.FlatAppearance.BorderSize = 0
        Me.H_Delimitacion_Sectores.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Delimitacion_Sectores.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Delimitacion_Sectores.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Delimitacion_Sectores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Delimitacion_Sectores.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Delimitacion_Sectores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Delimitacion_Sectores.Image = CType(resources.GetObject("H_Delimitacion_Sectores.Image"), System.Drawing.Image)
        Me.H_Delimitacion_Sectores.Location = New System.Drawing.Point(40, 72)
        Me.H_Delimitacion_Sectores.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Delimitacion_Sectores.Name = "H_Delimitacion_Sectores"
        Me.H_Delimitacion_Sectores.Size = New System.Drawing.Size(215, 25)
        Me.H_Delimitacion_Sectores.Small = True
        Me.H_Delimitacion_Sectores.TabIndex = 231
        Me.H_Delimitacion_Sectores.Text = "Delimitación sectores de incendio"
        Me.H_Delimitacion_Sectores.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Delimitacion_Sectores.UseVisualStyleBackColor = False
        '
        'SI_Altura_Evacuacion
        '
        Me.SI_Altura_Evacuacion.DisplayMember = "1"
        Me.SI_Altura_Evacuacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Altura_Evacuacion.Location = New System.Drawing.Point(167, 158)
        Me.SI_Altura_Evacuacion.Name = "SI_Altura_Evacuacion"
        Me.SI_Altura_Evacuacion.Size = New System.Drawing.Size(133, 23)
        Me.SI_Altura_Evacuacion.TabIndex = 230
        Me.SI_Altura_Evacuacion.Tag = "ALTURA DE EVACUACIÓN"
        Me.SI_Altura_Evacuacion.ValueMember = "0"
        '
        'SI_Situacion
        '
        Me.SI_Situacion.DisplayMember = "1"
        Me.SI_Situacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Situacion.Location = New System.Drawing.Point(167, 129)
        Me.SI_Situacion.Name = "SI_Situacion"
        Me.SI_Situacion.Size = New System.Drawing.Size(133, 23)
        Me.SI_Situacion.TabIndex = 229
        Me.SI_Situacion.Tag = "SITUACIÓN RECINTO"
        Me.SI_Situacion.ValueMember = "0"
        '
        'SI_Uso
        '
        Me.SI_Uso.DisplayMember = "1"
        Me.SI_Uso.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Uso.Location = New System.Drawing.Point(167, 100)
        Me.SI_Uso.Name = "SI_Uso"
        Me.SI_Uso.Size = New System.Drawing.Size(133, 23)
        Me.SI_Uso.TabIndex = 228
        Me.SI_Uso.Tag = "USO"
        Me.SI_Uso.ValueMember = "0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(126, 191)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 15)
        Me.Label30.TabIndex = 226
        Me.Label30.Text = "Valor SI:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteSI_valorSI2
        '
        Me.cteSI_valorSI2.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_valorSI2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_valorSI2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_valorSI2.ForeColor = System.Drawing.Color.Black
        Me.cteSI_valorSI2.Location = New System.Drawing.Point(180, 187)
        Me.cteSI_valorSI2.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteSI_valorSI2.MinimumSize = New System.Drawing.Size(120, 23)
        Me.cteSI_valorSI2.Name = "cteSI_valorSI2"
        Me.cteSI_valorSI2.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_valorSI2.Size = New System.Drawing.Size(120, 23)
        Me.cteSI_valorSI2.TabIndex = 227
        Me.cteSI_valorSI2.Tag = "EI (min) ≥ %VALOR%"
        Me.cteSI_valorSI2.Text = "-"
        Me.cteSI_valorSI2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cteSI_valorSI1
        '
        Me.cteSI_valorSI1.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_valorSI1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_valorSI1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_valorSI1.ForeColor = System.Drawing.Color.Black
        Me.cteSI_valorSI1.Location = New System.Drawing.Point(221, 47)
        Me.cteSI_valorSI1.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteSI_valorSI1.MinimumSize = New System.Drawing.Size(100, 23)
        Me.cteSI_valorSI1.Name = "cteSI_valorSI1"
        Me.cteSI_valorSI1.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_valorSI1.Size = New System.Drawing.Size(100, 23)
        Me.cteSI_valorSI1.TabIndex = 225
        Me.cteSI_valorSI1.Tag = "EI (min) ≥ %VALOR%"
        Me.cteSI_valorSI1.Text = "EI (min 60)"
        Me.cteSI_valorSI1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(167, 51)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 15)
        Me.Label32.TabIndex = 224
        Me.Label32.Text = "Valor SI:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoButton_PropagacionInterior
        '
        Me.InfoButton_PropagacionInterior.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionInterior.FlatAppearance.BorderSize = 0
        Me.InfoButton_PropagacionInterior.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionInterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionInterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_PropagacionInterior.Image = CType(resources.GetObject("InfoButton_PropagacionInterior.Image"), System.Drawing.Image)
        Me.InfoButton_PropagacionInterior.Location = New System.Drawing.Point(129, 4)
        Me.InfoButton_PropagacionInterior.Name = "InfoButton_PropagacionInterior"
        Me.InfoButton_PropagacionInterior.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_PropagacionInterior.TabIndex = 223
        Me.InfoButton_PropagacionInterior.UseVisualStyleBackColor = False
        '
        'H_Separacion_Viviendas
        '
        Me.H_Separacion_Viviendas.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Separacion_Viviendas.AutoSize = True
        Me.H_Separacion_Viviendas.BackColor = System.Drawing.Color.Transparent
        Me.H_Separacion_Viviendas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Separacion_Viviendas.FlatAppearance.BorderSize = 0
        Me.H_Separacion_Viviendas.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Separacion_Viviendas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Separacion_Viviendas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Separacion_Viviendas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Separacion_Viviendas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Separacion_Viviendas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Separacion_Viviendas.Image = CType(resources.GetObject("H_Separacion_Viviendas.Image"), System.Drawing.Image)
        Me.H_Separacion_Viviendas.Location = New System.Drawing.Point(40, 21)
        Me.H_Separacion_Viviendas.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Separacion_Viviendas.Name = "H_Separacion_Viviendas"
        Me.H_Separacion_Viviendas.Size = New System.Drawing.Size(279, 25)
        Me.H_Separacion_Viviendas.Small = True
        Me.H_Separacion_Viviendas.TabIndex = 222
        Me.H_Separacion_Viviendas.Text = "Separación entre viviendas o establecimientos"
        Me.H_Separacion_Viviendas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Separacion_Viviendas.UseVisualStyleBackColor = False
        '
        'BtnCteSi
        '
        Me.BtnCteSi.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteSi.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteSi.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteSi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteSi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteSi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteSi.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteSi.ForeColor = System.Drawing.Color.White
        Me.BtnCteSi.Location = New System.Drawing.Point(301, 2)
        Me.BtnCteSi.Name = "BtnCteSi"
        Me.BtnCteSi.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSi.TabIndex = 198
        Me.BtnCteSi.Text = "VER"
        Me.BtnCteSi.UseVisualStyleBackColor = False
        '
        'PimCteHE
        '
        Me.PimCteHE.Checked = False
        Me.PimCteHE.Collapsable = False
        Me.PimCteHE.Collapsed = False
        Me.PimCteHE.Controls.Add(Me.BtnCteHe)
        Me.PimCteHE.Controls.Add(Me.CteHE)
        Me.PimCteHE.Icon = Nothing
        Me.PimCteHE.Location = New System.Drawing.Point(395, 415)
        Me.PimCteHE.Name = "PimCteHE"
        Me.PimCteHE.Selectable = True
        Me.PimCteHE.Size = New System.Drawing.Size(338, 122)
        Me.PimCteHE.SubTitle = ""
        Me.PimCteHE.TabIndex = 6
        Me.PimCteHE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteHE.Title = "CTE-HE"
        '
        'BtnCteHe
        '
        Me.BtnCteHe.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteHe.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteHe.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteHe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteHe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteHe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteHe.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteHe.ForeColor = System.Drawing.Color.White
        Me.BtnCteHe.Location = New System.Drawing.Point(301, 2)
        Me.BtnCteHe.Name = "BtnCteHe"
        Me.BtnCteHe.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHe.TabIndex = 106
        Me.BtnCteHe.Text = "VER"
        Me.BtnCteHe.UseVisualStyleBackColor = False
        '
        'CteHE
        '
        Me.CteHE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CteHE.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HE
        Me.CteHE.Controls.Add(Me.InfoButton_ValorHE)
        Me.CteHE.Controls.Add(Me.BtnZonaClimatica)
        Me.CteHE.Controls.Add(Me.InfoButton_TipoForjadoHE)
        Me.CteHE.Controls.Add(Me.Label31)
        Me.CteHE.Controls.Add(Me.HE_Tipo)
        Me.CteHE.Controls.Add(Me.Label37)
        Me.CteHE.Controls.Add(Me.Label8)
        Me.CteHE.Controls.Add(Me.HE_Zona_Climatica)
        Me.CteHE.Controls.Add(Me.cteHE_valorHE)
        Me.CteHE.ControlValor = Me.cteHE_valorHE
        Me.CteHE.Location = New System.Drawing.Point(5, 25)
        Me.CteHE.Name = "CteHE"
        Me.CteHE.NombreValor = "U (W/M2k)"
        Me.CteHE.Operador = "="
        Me.CteHE.Size = New System.Drawing.Size(330, 94)
        Me.CteHE.TabIndex = 104
        Me.CteHE.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.CteHE.Value = Nothing
        '
        'InfoButton_ValorHE
        '
        Me.InfoButton_ValorHE.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatAppearance.BorderSize = 0
        Me.InfoButton_ValorHE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ValorHE.Image = CType(resources.GetObject("InfoButton_ValorHE.Image"), System.Drawing.Image)
        Me.InfoButton_ValorHE.Location = New System.Drawing.Point(308, 69)
        Me.InfoButton_ValorHE.Name = "InfoButton_ValorHE"
        Me.InfoButton_ValorHE.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHE.TabIndex = 133
        Me.InfoButton_ValorHE.UseVisualStyleBackColor = False
        '
        'BtnZonaClimatica
        '
        Me.BtnZonaClimatica.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnZonaClimatica.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnZonaClimatica.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnZonaClimatica.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnZonaClimatica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnZonaClimatica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BtnZonaClimatica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnZonaClimatica.Location = New System.Drawing.Point(307, 33)
        Me.BtnZonaClimatica.Name = "BtnZonaClimatica"
        Me.BtnZonaClimatica.Size = New System.Drawing.Size(23, 24)
        Me.BtnZonaClimatica.TabIndex = 132
        Me.BtnZonaClimatica.Text = "i"
        Me.BtnZonaClimatica.UseVisualStyleBackColor = True
        '
        'InfoButton_TipoForjadoHE
        '
        Me.InfoButton_TipoForjadoHE.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjadoHE.FlatAppearance.BorderSize = 0
        Me.InfoButton_TipoForjadoHE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjadoHE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjadoHE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_TipoForjadoHE.Image = CType(resources.GetObject("InfoButton_TipoForjadoHE.Image"), System.Drawing.Image)
        Me.InfoButton_TipoForjadoHE.Location = New System.Drawing.Point(307, 7)
        Me.InfoButton_TipoForjadoHE.Name = "InfoButton_TipoForjadoHE"
        Me.InfoButton_TipoForjadoHE.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_TipoForjadoHE.TabIndex = 131
        Me.InfoButton_TipoForjadoHE.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(45, 10)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(78, 13)
        Me.Label31.TabIndex = 130
        Me.Label31.Text = "Tipo de forjado"
        '
        'HE_Tipo
        '
        Me.HE_Tipo.DisplayMember = "1"
        Me.HE_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HE_Tipo.Location = New System.Drawing.Point(129, 6)
        Me.HE_Tipo.Name = "HE_Tipo"
        Me.HE_Tipo.Size = New System.Drawing.Size(173, 23)
        Me.HE_Tipo.TabIndex = 129
        Me.HE_Tipo.Tag = "TIPO"
        Me.HE_Tipo.ValueMember = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(47, 39)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(76, 13)
        Me.Label37.TabIndex = 127
        Me.Label37.Text = "Zona climática"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(132, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 15)
        Me.Label8.TabIndex = 126
        Me.Label8.Text = "Valor HE:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HE_Zona_Climatica
        '
        Me.HE_Zona_Climatica.DisplayMember = "1"
        Me.HE_Zona_Climatica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HE_Zona_Climatica.Location = New System.Drawing.Point(129, 35)
        Me.HE_Zona_Climatica.Name = "HE_Zona_Climatica"
        Me.HE_Zona_Climatica.Size = New System.Drawing.Size(173, 23)
        Me.HE_Zona_Climatica.TabIndex = 125
        Me.HE_Zona_Climatica.Tag = "ZONA"
        Me.HE_Zona_Climatica.ValueMember = "0"
        '
        'cteHE_valorHE
        '
        Me.cteHE_valorHE.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHE_valorHE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHE_valorHE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHE_valorHE.ForeColor = System.Drawing.Color.Black
        Me.cteHE_valorHE.Location = New System.Drawing.Point(192, 67)
        Me.cteHE_valorHE.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteHE_valorHE.MinimumSize = New System.Drawing.Size(110, 23)
        Me.cteHE_valorHE.Name = "cteHE_valorHE"
        Me.cteHE_valorHE.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHE_valorHE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cteHE_valorHE.Size = New System.Drawing.Size(110, 23)
        Me.cteHE_valorHE.TabIndex = 124
        Me.cteHE_valorHE.Tag = "U (W/m²k) ≤ %VALOR%"
        Me.cteHE_valorHE.Text = "-"
        Me.cteHE_valorHE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCumpleUsuario
        '
        Me.PanelCumpleUsuario.AutoSize = True
        Me.PanelCumpleUsuario.Checked = False
        Me.PanelCumpleUsuario.Collapsable = False
        Me.PanelCumpleUsuario.Collapsed = False
        Me.PanelCumpleUsuario.Controls.Add(Me.PanelFiltros)
        Me.PanelCumpleUsuario.Icon = Nothing
        Me.PanelCumpleUsuario.Location = New System.Drawing.Point(13, 548)
        Me.PanelCumpleUsuario.Name = "PanelCumpleUsuario"
        Me.PanelCumpleUsuario.Selectable = False
        Me.PanelCumpleUsuario.Size = New System.Drawing.Size(740, 168)
        Me.PanelCumpleUsuario.SubTitle = ""
        Me.PanelCumpleUsuario.TabIndex = 2
        Me.PanelCumpleUsuario.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleUsuario.Title = "BUSCAR FORJADOS QUE CUMPLAN LAS SIGUIENTES PRESTACIONES:"
        '
        'PanelFiltros
        '
        Me.PanelFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelFiltros.AutoSize = True
        Me.PanelFiltros.Location = New System.Drawing.Point(3, 24)
        Me.PanelFiltros.Name = "PanelFiltros"
        Me.PanelFiltros.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelFiltros.Size = New System.Drawing.Size(735, 142)
        Me.PanelFiltros.TabIndex = 4
        '
        'PanelListado
        '
        Me.PanelListado.Checked = True
        Me.PanelListado.Collapsable = False
        Me.PanelListado.Collapsed = False
        Me.PanelListado.Controls.Add(Me.ButtonLeyendaFamilias)
        Me.PanelListado.Controls.Add(Me.PimListaFamilias)
        Me.PanelListado.Icon = Nothing
        Me.PanelListado.Location = New System.Drawing.Point(13, 722)
        Me.PanelListado.Name = "PanelListado"
        Me.PanelListado.Selectable = False
        Me.PanelListado.Size = New System.Drawing.Size(740, 246)
        Me.PanelListado.SubTitle = "14 forjados encontrados"
        Me.PanelListado.TabIndex = 3
        Me.PanelListado.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelListado.Title = "LOS FORJADOS QUE CUMPLEN LOS CRITERIOS SON:"
        '
        'ButtonLeyendaFamilias
        '
        Me.ButtonLeyendaFamilias.BackColor = System.Drawing.Color.Transparent
        Me.ButtonLeyendaFamilias.Cursor = System.Windows.Forms.Cursors.Help
        Me.ButtonLeyendaFamilias.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ButtonLeyendaFamilias.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.ButtonLeyendaFamilias.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ButtonLeyendaFamilias.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLeyendaFamilias.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonLeyendaFamilias.ForeColor = System.Drawing.Color.White
        Me.ButtonLeyendaFamilias.Location = New System.Drawing.Point(455, 2)
        Me.ButtonLeyendaFamilias.Name = "ButtonLeyendaFamilias"
        Me.ButtonLeyendaFamilias.Size = New System.Drawing.Size(62, 20)
        Me.ButtonLeyendaFamilias.TabIndex = 154
        Me.ButtonLeyendaFamilias.Text = "LEYENDA"
        Me.ButtonLeyendaFamilias.UseVisualStyleBackColor = False
        '
        'PimListaFamilias
        '
        Me.PimListaFamilias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PimListaFamilias.current = Nothing
        Me.PimListaFamilias.currentItem = Nothing
        Me.PimListaFamilias.Location = New System.Drawing.Point(3, 27)
        Me.PimListaFamilias.Name = "PimListaFamilias"
        Me.PimListaFamilias.Size = New System.Drawing.Size(734, 214)
        Me.PimListaFamilias.sortField = "NAME"
        Me.PimListaFamilias.TabIndex = 3
        Me.PimListaFamilias.TipoObjeto = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        '
        'PanelBeneficios
        '
        Me.PanelBeneficios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelBeneficios.Checked = False
        Me.PanelBeneficios.Collapsable = False
        Me.PanelBeneficios.Collapsed = False
        Me.PanelBeneficios.Controls.Add(Me.Ben_Termico)
        Me.PanelBeneficios.Controls.Add(Me.Ben_Ecologico)
        Me.PanelBeneficios.Controls.Add(Me.Ben_resistenciaFuego)
        Me.PanelBeneficios.Controls.Add(Me.Ben_ResistenciaHeladas)
        Me.PanelBeneficios.Controls.Add(Me.Bnf_Estanqueidad)
        Me.PanelBeneficios.Controls.Add(Me.PimItemBeneficio5)
        Me.PanelBeneficios.Icon = Nothing
        Me.PanelBeneficios.Location = New System.Drawing.Point(13, 974)
        Me.PanelBeneficios.Name = "PanelBeneficios"
        Me.PanelBeneficios.Selectable = False
        Me.PanelBeneficios.Size = New System.Drawing.Size(740, 132)
        Me.PanelBeneficios.SubTitle = ""
        Me.PanelBeneficios.TabIndex = 94
        Me.PanelBeneficios.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelBeneficios.Title = "BENEFICIOS DE UTILIZAR ESTOS FORJADOS EN SU PROYECTO"
        '
        'Ben_Termico
        '
        Me.Ben_Termico.AltoTooltip = 200
        Me.Ben_Termico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Termico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Termico.Html = "beneficios_eficiencia"
        Me.Ben_Termico.Imagen = CType(resources.GetObject("Ben_Termico.Imagen"), System.Drawing.Image)
        Me.Ben_Termico.Location = New System.Drawing.Point(494, 28)
        Me.Ben_Termico.Name = "Ben_Termico"
        Me.Ben_Termico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Termico.TabIndex = 2
        Me.Ben_Termico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.Ben_Termico.Title = "EFICIENCIA ENERGÉTICA"
        '
        'Ben_Ecologico
        '
        Me.Ben_Ecologico.AltoTooltip = 300
        Me.Ben_Ecologico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Ecologico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Ecologico.Html = "beneficios_fuego"
        Me.Ben_Ecologico.Imagen = CType(resources.GetObject("Ben_Ecologico.Imagen"), System.Drawing.Image)
        Me.Ben_Ecologico.Location = New System.Drawing.Point(252, 28)
        Me.Ben_Ecologico.Name = "Ben_Ecologico"
        Me.Ben_Ecologico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Ecologico.TabIndex = 6
        Me.Ben_Ecologico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.Ben_Ecologico.Title = "RESISTENCIA A INCENDIOS"
        '
        'Ben_resistenciaFuego
        '
        Me.Ben_resistenciaFuego.AltoTooltip = 300
        Me.Ben_resistenciaFuego.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_resistenciaFuego.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_resistenciaFuego.Html = "beneficios_ahorro"
        Me.Ben_resistenciaFuego.Imagen = CType(resources.GetObject("Ben_resistenciaFuego.Imagen"), System.Drawing.Image)
        Me.Ben_resistenciaFuego.Location = New System.Drawing.Point(615, 28)
        Me.Ben_resistenciaFuego.Name = "Ben_resistenciaFuego"
        Me.Ben_resistenciaFuego.Size = New System.Drawing.Size(115, 98)
        Me.Ben_resistenciaFuego.TabIndex = 4
        Me.Ben_resistenciaFuego.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.Ben_resistenciaFuego.Title = "AHORRO ECONÓMICO"
        '
        'Ben_ResistenciaHeladas
        '
        Me.Ben_ResistenciaHeladas.AltoTooltip = 300
        Me.Ben_ResistenciaHeladas.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_ResistenciaHeladas.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_ResistenciaHeladas.Html = "beneficios_sostenibilidad"
        Me.Ben_ResistenciaHeladas.Imagen = CType(resources.GetObject("Ben_ResistenciaHeladas.Imagen"), System.Drawing.Image)
        Me.Ben_ResistenciaHeladas.Location = New System.Drawing.Point(10, 28)
        Me.Ben_ResistenciaHeladas.Name = "Ben_ResistenciaHeladas"
        Me.Ben_ResistenciaHeladas.Size = New System.Drawing.Size(115, 98)
        Me.Ben_ResistenciaHeladas.TabIndex = 3
        Me.Ben_ResistenciaHeladas.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.Ben_ResistenciaHeladas.Title = "SOSTENIBILIDAD"
        '
        'Bnf_Estanqueidad
        '
        Me.Bnf_Estanqueidad.AltoTooltip = 330
        Me.Bnf_Estanqueidad.BackColor = System.Drawing.Color.Gainsboro
        Me.Bnf_Estanqueidad.Cursor = System.Windows.Forms.Cursors.Help
        Me.Bnf_Estanqueidad.Html = "beneficios_diseño"
        Me.Bnf_Estanqueidad.Imagen = CType(resources.GetObject("Bnf_Estanqueidad.Imagen"), System.Drawing.Image)
        Me.Bnf_Estanqueidad.Location = New System.Drawing.Point(131, 28)
        Me.Bnf_Estanqueidad.Name = "Bnf_Estanqueidad"
        Me.Bnf_Estanqueidad.Size = New System.Drawing.Size(115, 98)
        Me.Bnf_Estanqueidad.TabIndex = 1
        Me.Bnf_Estanqueidad.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.Bnf_Estanqueidad.Title = "DISEÑO"
        '
        'PimItemBeneficio5
        '
        Me.PimItemBeneficio5.AltoTooltip = 200
        Me.PimItemBeneficio5.BackColor = System.Drawing.Color.Gainsboro
        Me.PimItemBeneficio5.Cursor = System.Windows.Forms.Cursors.Help
        Me.PimItemBeneficio5.Html = "beneficios_aislamiento"
        Me.PimItemBeneficio5.Imagen = CType(resources.GetObject("PimItemBeneficio5.Imagen"), System.Drawing.Image)
        Me.PimItemBeneficio5.Location = New System.Drawing.Point(373, 28)
        Me.PimItemBeneficio5.Name = "PimItemBeneficio5"
        Me.PimItemBeneficio5.Size = New System.Drawing.Size(115, 98)
        Me.PimItemBeneficio5.TabIndex = 5
        Me.PimItemBeneficio5.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        Me.PimItemBeneficio5.Title = "AISLAMIENTO ACÚSTICO"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelFamilia.Location = New System.Drawing.Point(13, 1112)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(740, 83)
        Me.PanelFamilia.TabIndex = 96
        Me.PanelFamilia.tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        '
        'PimGrupo1
        '
        Me.PimGrupo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PimGrupo1.Checked = False
        Me.PimGrupo1.Collapsable = False
        Me.PimGrupo1.Collapsed = False
        Me.PimGrupo1.Controls.Add(Me.CrearNuevo)
        Me.PimGrupo1.Controls.Add(Me.SustituirAuto)
        Me.PimGrupo1.Controls.Add(Me.SustituirManual)
        Me.PimGrupo1.Icon = Nothing
        Me.PimGrupo1.Location = New System.Drawing.Point(13, 1201)
        Me.PimGrupo1.Name = "PimGrupo1"
        Me.PimGrupo1.Selectable = False
        Me.PimGrupo1.Size = New System.Drawing.Size(740, 100)
        Me.PimGrupo1.SubTitle = ""
        Me.PimGrupo1.TabIndex = 95
        Me.PimGrupo1.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PimGrupo1.Title = "APLIQUE PRILETEC EN EL PROYECTO"
        '
        'CrearNuevo
        '
        Me.CrearNuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.CrearNuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CrearNuevo.Family = Nothing
        Me.CrearNuevo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrearNuevo.Imagen = My.Resources.Resources.lapiz
        Me.CrearNuevo.Location = New System.Drawing.Point(506, 29)
        Me.CrearNuevo.Name = "CrearNuevo"
        Me.CrearNuevo.Size = New System.Drawing.Size(225, 65)
        Me.CrearNuevo.TabIndex = 57
        Me.CrearNuevo.Tipo = BIMControlesPriletec.PIMButtonAction.typeAction.dibujar
        Me.CrearNuevo.Title = "CREAR NUEVO FORJADO"
        '
        'SustituirAuto
        '
        Me.SustituirAuto.BackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.SustituirAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SustituirAuto.Family = Nothing
        Me.SustituirAuto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SustituirAuto.Imagen = CType(resources.GetObject("SustituirAuto.Imagen"), System.Drawing.Image)
        Me.SustituirAuto.Location = New System.Drawing.Point(259, 29)
        Me.SustituirAuto.Name = "SustituirAuto"
        Me.SustituirAuto.Size = New System.Drawing.Size(225, 65)
        Me.SustituirAuto.TabIndex = 58
        Me.SustituirAuto.Tipo = BIMControlesPriletec.PIMButtonAction.typeAction.sustituirAuto
        Me.SustituirAuto.Title = "SUSTITUIR AUTOMÁTICAMENTE"
        '
        'SustituirManual
        '
        Me.SustituirManual.BackColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.SustituirManual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SustituirManual.Family = Nothing
        Me.SustituirManual.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SustituirManual.Imagen = CType(resources.GetObject("SustituirManual.Imagen"), System.Drawing.Image)
        Me.SustituirManual.Location = New System.Drawing.Point(12, 29)
        Me.SustituirManual.Name = "SustituirManual"
        Me.SustituirManual.Size = New System.Drawing.Size(225, 65)
        Me.SustituirManual.TabIndex = 59
        Me.SustituirManual.Tipo = BIMControlesPriletec.PIMButtonAction.typeAction.sustituirManual
        Me.SustituirManual.Title = "SUSTITUIR MANUALMENTE"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Leyenda)
        Me.Panel1.Controls.Add(Me.PanelCumpleCaracteristicas)
        Me.Panel1.Controls.Add(Me.TextoSin)
        Me.Panel1.Controls.Add(Me.Imagen)
        Me.Panel1.Location = New System.Drawing.Point(120, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 268)
        Me.Panel1.TabIndex = 0
        '
        'Leyenda
        '
        Me.Leyenda.Cursor = System.Windows.Forms.Cursors.Help
        Me.Leyenda.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Leyenda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Leyenda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Leyenda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Leyenda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Leyenda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Leyenda.Location = New System.Drawing.Point(662, 232)
        Me.Leyenda.Name = "Leyenda"
        Me.Leyenda.Size = New System.Drawing.Size(89, 24)
        Me.Leyenda.TabIndex = 102
        Me.Leyenda.Text = "Leyenda"
        Me.Leyenda.UseVisualStyleBackColor = True
        '
        'PanelCumpleCaracteristicas
        '
        Me.PanelCumpleCaracteristicas.Checked = True
        Me.PanelCumpleCaracteristicas.Collapsable = False
        Me.PanelCumpleCaracteristicas.Collapsed = False
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.InfoButton_TipoForjado)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Canto_Forjado)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Tipo)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Canto_Forjado)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Tipo)
        Me.PanelCumpleCaracteristicas.Icon = Nothing
        Me.PanelCumpleCaracteristicas.Location = New System.Drawing.Point(13, 170)
        Me.PanelCumpleCaracteristicas.Name = "PanelCumpleCaracteristicas"
        Me.PanelCumpleCaracteristicas.Selectable = False
        Me.PanelCumpleCaracteristicas.Size = New System.Drawing.Size(373, 95)
        Me.PanelCumpleCaracteristicas.SubTitle = ""
        Me.PanelCumpleCaracteristicas.TabIndex = 100
        Me.PanelCumpleCaracteristicas.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCaracteristicas.Title = "BUSCAR FORJADOS DEL TIPO..."
        '
        'InfoButton_TipoForjado
        '
        Me.InfoButton_TipoForjado.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjado.FlatAppearance.BorderSize = 0
        Me.InfoButton_TipoForjado.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoForjado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_TipoForjado.Image = CType(resources.GetObject("InfoButton_TipoForjado.Image"), System.Drawing.Image)
        Me.InfoButton_TipoForjado.Location = New System.Drawing.Point(348, 33)
        Me.InfoButton_TipoForjado.Name = "InfoButton_TipoForjado"
        Me.InfoButton_TipoForjado.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_TipoForjado.TabIndex = 130
        Me.InfoButton_TipoForjado.UseVisualStyleBackColor = False
        '
        'H_Canto_Forjado
        '
        Me.H_Canto_Forjado.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Canto_Forjado.AutoSize = True
        Me.H_Canto_Forjado.BackColor = System.Drawing.Color.Transparent
        Me.H_Canto_Forjado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Canto_Forjado.FlatAppearance.BorderSize = 0
        Me.H_Canto_Forjado.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Canto_Forjado.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Canto_Forjado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Canto_Forjado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Canto_Forjado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Canto_Forjado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Canto_Forjado.Image = CType(resources.GetObject("H_Canto_Forjado.Image"), System.Drawing.Image)
        Me.H_Canto_Forjado.Location = New System.Drawing.Point(5, 59)
        Me.H_Canto_Forjado.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Canto_Forjado.Name = "H_Canto_Forjado"
        Me.H_Canto_Forjado.Size = New System.Drawing.Size(129, 25)
        Me.H_Canto_Forjado.Small = True
        Me.H_Canto_Forjado.TabIndex = 101
        Me.H_Canto_Forjado.Text = "Canto de forjado:"
        Me.H_Canto_Forjado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Canto_Forjado.UseVisualStyleBackColor = False
        '
        'H_Tipo
        '
        Me.H_Tipo.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Tipo.AutoSize = True
        Me.H_Tipo.BackColor = System.Drawing.Color.Transparent
        Me.H_Tipo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Tipo.FlatAppearance.BorderSize = 0
        Me.H_Tipo.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Tipo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Tipo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Tipo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Tipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Tipo.Image = CType(resources.GetObject("H_Tipo.Image"), System.Drawing.Image)
        Me.H_Tipo.Location = New System.Drawing.Point(5, 30)
        Me.H_Tipo.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Tipo.Name = "H_Tipo"
        Me.H_Tipo.Size = New System.Drawing.Size(120, 25)
        Me.H_Tipo.Small = True
        Me.H_Tipo.TabIndex = 100
        Me.H_Tipo.Text = "Tipo de forjado:"
        Me.H_Tipo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Tipo.UseVisualStyleBackColor = False
        '
        'C_Canto_Forjado
        '
        Me.C_Canto_Forjado.DisplayMember = "1"
        Me.C_Canto_Forjado.DropDownWidth = 204
        Me.C_Canto_Forjado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Canto_Forjado.Items.AddRange(New Object() {"AUTOPROTEGIDA", "TEJADO SOBRE DOBLE TABLERO", "PAVIMENTO FIJO", "TEJADO SOBRE TABLERO SENCILLO", "TEJADO"})
        Me.C_Canto_Forjado.Location = New System.Drawing.Point(137, 61)
        Me.C_Canto_Forjado.Name = "C_Canto_Forjado"
        Me.C_Canto_Forjado.Size = New System.Drawing.Size(205, 23)
        Me.C_Canto_Forjado.TabIndex = 89
        Me.C_Canto_Forjado.ValueMember = "0"
        '
        'C_Tipo
        '
        Me.C_Tipo.DisplayMember = "1"
        Me.C_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Tipo.Items.AddRange(New Object() {"INCLINADA", "PLANA"})
        Me.C_Tipo.Location = New System.Drawing.Point(137, 32)
        Me.C_Tipo.Name = "C_Tipo"
        Me.C_Tipo.Size = New System.Drawing.Size(205, 23)
        Me.C_Tipo.TabIndex = 87
        Me.C_Tipo.ValueMember = "0"
        '
        'TextoSin
        '
        Me.TextoSin.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoSin.Location = New System.Drawing.Point(391, 8)
        Me.TextoSin.Name = "TextoSin"
        Me.TextoSin.Size = New System.Drawing.Size(365, 254)
        Me.TextoSin.TabIndex = 103
        Me.TextoSin.Text = "No disponible"
        Me.TextoSin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Imagen
        '
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(388, 5)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(373, 261)
        Me.Imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen.TabIndex = 99
        Me.Imagen.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(37, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 15)
        Me.Label15.TabIndex = 86
        Me.Label15.Text = "Tipo:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(21, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 15)
        Me.Label6.TabIndex = 96
        Me.Label6.Text = "Espesor:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Acabado:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(21, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Forjado:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "Soporte:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(20, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.TabIndex = 92
        Me.Label4.Text = "Cámara:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnAtras
        '
        Me.BtnAtras.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAtras.BackColor = System.Drawing.Color.White
        Me.BtnAtras.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAtras.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnAtras.Location = New System.Drawing.Point(683, 867)
        Me.BtnAtras.Name = "BtnAtras"
        Me.BtnAtras.Size = New System.Drawing.Size(89, 30)
        Me.BtnAtras.TabIndex = 74
        Me.BtnAtras.Title = "Atrás"
        Me.BtnAtras.Visible = False
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAceptar.BackColor = System.Drawing.Color.White
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnAceptar.Location = New System.Drawing.Point(787, 867)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(89, 30)
        Me.BtnAceptar.TabIndex = 73
        Me.BtnAceptar.Title = "Cerrar"
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(9, 34)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(226, 70)
        Me.Logo.TabIndex = 74
        Me.Logo.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Forjados
        '
        'Hys_Forjados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(897, 904)
        Me.Controls.Add(Me.BtnAtras)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.Controls.Add(Me.PanelOpciones)
        Me.MaximumSize = New System.Drawing.Size(897, 1200)
        Me.MinimumSize = New System.Drawing.Size(897, 600)
        Me.Name = "Hys_Forjados"
        Me.Text = "Hys_Forjados"
        Me.Controls.SetChildIndex(Me.PanelOpciones, 0)
        Me.Controls.SetChildIndex(Me.BandaSuperior1, 0)
        Me.Controls.SetChildIndex(Me.BarraEstado1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.Logo, 0)
        Me.Controls.SetChildIndex(Me.BtnAceptar, 0)
        Me.Controls.SetChildIndex(Me.BtnAtras, 0)
        Me.Controls.SetChildIndex(Me.BarraSupForm, 0)
        Me.PanelOpciones.ResumeLayout(False)
        Me.PanelOpciones.PerformLayout()
        Me.PanelCumpleCTE.ResumeLayout(False)
        Me.PanelCumpleCTE.PerformLayout()
        Me.PimGrupo3.ResumeLayout(False)
        Me.PimGrupo3.PerformLayout()
        Me.PimGrupo2.ResumeLayout(False)
        Me.PimGrupo2.PerformLayout()
        Me.PimCteHR.ResumeLayout(False)
        Me.PimCteHR.PerformLayout()
        Me.CteHR.ResumeLayout(False)
        Me.CteHR.PerformLayout()
        Me.PimCteSI.ResumeLayout(False)
        Me.PimCteSI.PerformLayout()
        Me.CteSI.ResumeLayout(False)
        Me.CteSI.PerformLayout()
        Me.PimCteHE.ResumeLayout(False)
        Me.PimCteHE.PerformLayout()
        Me.CteHE.ResumeLayout(False)
        Me.CteHE.PerformLayout()
        Me.PanelCumpleUsuario.ResumeLayout(False)
        Me.PanelCumpleUsuario.PerformLayout()
        Me.PanelListado.ResumeLayout(False)
        Me.PanelListado.PerformLayout()
        Me.PanelBeneficios.ResumeLayout(False)
        Me.PanelBeneficios.PerformLayout()
        Me.PimGrupo1.ResumeLayout(False)
        Me.PimGrupo1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PanelCumpleCaracteristicas.ResumeLayout(False)
        Me.PanelCumpleCaracteristicas.PerformLayout()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
