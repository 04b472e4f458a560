Partial Class Hys_Tabiqueria
    Inherits InterfaceControls.MyForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Tabiqueria))
        Me.BarraEstado1 = New InterfaceControls.BarraEstado()
        Me.BandaSuperior1 = New InterfaceControls.BandaSuperior()
        Me.PanelOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelCumpleCTE = New BIMControlesPriletec.PIMGrupo()
        Me.PimCteHE = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHe = New System.Windows.Forms.Button()
        Me.CteHE = New BIMControlesPriletec.PIMPanelCTE()
        Me.BtnZonaClimatica = New System.Windows.Forms.Button()
        Me.InfoButton_TipoParedHE = New System.Windows.Forms.Button()
        Me.InfoButton_ValorHE = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.HE_Zona_Climatica = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.HE_Tipo = New System.Windows.Forms.ComboBox()
        Me.cteHE_valorHE = New System.Windows.Forms.Label()
        Me.PimCteSI = New BIMControlesPriletec.PIMGrupo()
        Me.InfoButton_ParedSustentante = New System.Windows.Forms.Button()
        Me.InfoButton_PropagacionInterior = New System.Windows.Forms.Button()
        Me.BtnCteSi = New System.Windows.Forms.Button()
        Me.SI_Delimitacion = New BIMControlesPriletec.PIMCheckBox()
        Me.SI_Separacion = New BIMControlesPriletec.PIMCheckBox()
        Me.CteSI1 = New BIMControlesPriletec.PIMPanelCTE()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cteSI_valorFijo = New System.Windows.Forms.Label()
        Me.CteSI_incendio = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_AlturaEvacuacion_1 = New System.Windows.Forms.Button()
        Me.InfoButton_UsoSector_1 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cteSI_valorEI = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.SI_Altura_Evacuacion = New System.Windows.Forms.ComboBox()
        Me.SI_Situacion_Recinto = New System.Windows.Forms.ComboBox()
        Me.SI_Uso_Edificio = New System.Windows.Forms.ComboBox()
        Me.CteSI_pared = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_AlturaEvacuacion_2 = New System.Windows.Forms.Button()
        Me.InfoButton_UsoSector_2 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cteSI_valorR = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.SI_Altura_Evacuacion2 = New System.Windows.Forms.ComboBox()
        Me.SI_Situacion_Recinto2 = New System.Windows.Forms.ComboBox()
        Me.SI_Uso_Edificio2 = New System.Windows.Forms.ComboBox()
        Me.SI_Fachada = New BIMControlesPriletec.PIMCheckBox()
        Me.PimCteHR = New BIMControlesPriletec.PIMGrupo()
        Me.LabelHRBandas = New System.Windows.Forms.Label()
        Me.InfoButton_TipoParedHR = New System.Windows.Forms.Button()
        Me.InfoButton_OpcionSimplificada = New System.Windows.Forms.Button()
        Me.InfoButton_ValoresHR = New System.Windows.Forms.Button()
        Me.H_HR_Otras = New BIMControlesPriletec.PIMCheckBox()
        Me.H_HR_Silensis = New BIMControlesPriletec.PIMCheckBox()
        Me.cteHR_Tipo = New System.Windows.Forms.ComboBox()
        Me.ImgReload = New System.Windows.Forms.Button()
        Me.InfoButton_ExigenciaHR = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelRa = New System.Windows.Forms.Label()
        Me.LabelM = New System.Windows.Forms.Label()
        Me.LabelOpcionGeneral = New System.Windows.Forms.Label()
        Me.Btn_Buscar_OpcionGeneral = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_ParedSeparadora = New BIMControlesPriletec.PairComboBox()
        Me.LabelOpcionSimplificada = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cteHR_valorHR = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BtnCteHr = New System.Windows.Forms.Button()
        Me.BtnSilensis = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cteHR_ARa = New System.Windows.Forms.Label()
        Me.BtnCondicionesMinimas = New System.Windows.Forms.Button()
        Me.CteHR = New BIMControlesPriletec.PIMPanelCTE()
        Me.TextBox_HR_RA = New System.Windows.Forms.TextBox()
        Me.TextBox_HR_M = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.H_HR_General = New BIMControlesPriletec.PIMCheckBox()
        Me.H_HR_Simplificada = New BIMControlesPriletec.PIMCheckBox()
        Me.PimCteSE = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSe = New System.Windows.Forms.Button()
        Me.CteSE = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_CondicionEstructural = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.SE_Condicion_Estructural = New System.Windows.Forms.ComboBox()
        Me.PanelCumpleUsuario = New BIMControlesPriletec.PIMGrupo()
        Me.PanelFiltros = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelListado = New BIMControlesPriletec.PIMGrupo()
        Me.ButtonLeyendaFamilias = New System.Windows.Forms.Button()
        Me.PimListaFamilias = New BIMControlesPriletec.PIMListaFamilias()
        Me.PanelBeneficios = New BIMControlesPriletec.PIMGrupo()
        Me.Ben_Ecologico = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_ResistenciaHeladas = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_resistenciaFuego = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_Termico = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Bnf_Estanqueidad = New BIMControlesPriletec.PIMItemBeneficio()
        Me.PimItemBeneficio5 = New BIMControlesPriletec.PIMItemBeneficio()
        Me.PanelFamilia = New BIMControlesPriletec.PIMFamilies()
        Me.PimGrupo1 = New BIMControlesPriletec.PIMGrupo()
        Me.CrearNuevo = New BIMControlesPriletec.PIMButtonAction()
        Me.SustituirAuto = New BIMControlesPriletec.PIMButtonAction()
        Me.SustituirManual = New BIMControlesPriletec.PIMButtonAction()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Btn_VerTipos = New System.Windows.Forms.Button()
        Me.Leyenda = New System.Windows.Forms.Button()
        Me.PanelCumpleCaracteristicas = New BIMControlesPriletec.PIMGrupo()
        Me.InfoButton_TipoPared = New System.Windows.Forms.Button()
        Me.H_TipoEdificio = New BIMControlesPriletec.PIMCheckBox()
        Me.C_TipoEdificio = New System.Windows.Forms.ComboBox()
        Me.Panelhojas = New System.Windows.Forms.Panel()
        Me.C_Hoja1 = New System.Windows.Forms.ComboBox()
        Me.C_Hoja2 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.C_Hoja3 = New System.Windows.Forms.ComboBox()
        Me.H_Numero_Hojas = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Composicion = New BIMControlesPriletec.PIMCheckBox()
        Me.H_TipoPared = New BIMControlesPriletec.PIMCheckBox()
        Me.C_Numero_Hojas = New System.Windows.Forms.ComboBox()
        Me.C_TipoPared = New System.Windows.Forms.ComboBox()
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
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PanelOpciones.SuspendLayout()
        Me.PanelCumpleCTE.SuspendLayout()
        Me.PimCteHE.SuspendLayout()
        Me.CteHE.SuspendLayout()
        Me.PimCteSI.SuspendLayout()
        Me.CteSI1.SuspendLayout()
        Me.CteSI_incendio.SuspendLayout()
        Me.CteSI_pared.SuspendLayout()
        Me.PimCteHR.SuspendLayout()
        Me.CteHR.SuspendLayout()
        Me.PimCteSE.SuspendLayout()
        Me.CteSE.SuspendLayout()
        Me.PanelCumpleUsuario.SuspendLayout()
        Me.PanelListado.SuspendLayout()
        Me.PanelBeneficios.SuspendLayout()
        Me.PimGrupo1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelCumpleCaracteristicas.SuspendLayout()
        Me.Panelhojas.SuspendLayout()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'BarraSupForm
        Me.BarraSupForm.Location = New System.Drawing.Point(120, 0)
        Me.BarraSupForm.Size = New System.Drawing.Size(777, 28)
        Me.BarraSupForm.Titulo = "SOLUCIONES CONSTRUCTIVAS PARA TABIQUES DE PRILETEC"
        Me.BarraSupForm.TituloAuto = False
        'BarraEstado1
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
        Me.BarraEstado1.PaginaWeb = "www.priletec.es"
        Me.BarraEstado1.Size = New System.Drawing.Size(777, 28)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 72
        'BandaSuperior1
        Me.BandaSuperior1._ARK_LogoAuto = True
        Me.BandaSuperior1._ARK_Logotipo = InterfaceControls.BandaSuperior.Logotipo.Logotipo_Sin
        Me.BandaSuperior1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.BandaSuperior1.BorderWidth = 1
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.White
        Me.BandaSuperior1.Curvature = 0
        Me.BandaSuperior1.CurveMode = InterfaceControls.BandaSuperior.CornerCurveMode.AllCorner
        Me.BandaSuperior1.Descripcion = "Soluciones constructivas para tabiques"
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
        Me.BandaSuperior1.Orientacion = InterfaceControls.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(120, 904)
        Me.BandaSuperior1.TabIndex = 71
        Me.BandaSuperior1.Titulo = "TABIQUES DE PRILETEC"
        'PanelOpciones
        Me.PanelOpciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelOpciones.AutoScroll = True
        Me.PanelOpciones.Controls.Add(Me.PanelCumpleCTE)
        Me.PanelOpciones.Controls.Add(Me.PanelCumpleUsuario)
        Me.PanelOpciones.Controls.Add(Me.PanelListado)
        Me.PanelOpciones.Controls.Add(Me.PanelBeneficios)
        Me.PanelOpciones.Controls.Add(Me.PanelFamilia)
        Me.PanelOpciones.Controls.Add(Me.PimGrupo1)
        Me.PanelOpciones.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PanelOpciones.Location = New System.Drawing.Point(120, 331)
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PanelOpciones.Size = New System.Drawing.Size(776, 527)
        Me.PanelOpciones.TabIndex = 76
        Me.PanelOpciones.WrapContents = False
        'PanelCumpleCTE
        Me.PanelCumpleCTE.Checked = False
        Me.PanelCumpleCTE.Collapsable = False
        Me.PanelCumpleCTE.Collapsed = False
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHE)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSI)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHR)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSE)
        Me.PanelCumpleCTE.Icon = Nothing
        Me.PanelCumpleCTE.Location = New System.Drawing.Point(13, 3)
        Me.PanelCumpleCTE.Name = "PanelCumpleCTE"
        Me.PanelCumpleCTE.Selectable = False
        Me.PanelCumpleCTE.Size = New System.Drawing.Size(740, 564)
        Me.PanelCumpleCTE.SubTitle = ""
        Me.PanelCumpleCTE.TabIndex = 1
        Me.PanelCumpleCTE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCTE.Title = "BUSCAR TABIQUES PARA EL PREDIMENSIONADO SEGÚN CTE:"
        'PimCteHE
        Me.PimCteHE.Checked = False
        Me.PimCteHE.Collapsable = False
        Me.PimCteHE.Collapsed = False
        Me.PimCteHE.Controls.Add(Me.BtnCteHe)
        Me.PimCteHE.Controls.Add(Me.CteHE)
        Me.PimCteHE.Icon = Nothing
        Me.PimCteHE.Location = New System.Drawing.Point(373, 26)
        Me.PimCteHE.Name = "PimCteHE"
        Me.PimCteHE.Selectable = True
        Me.PimCteHE.Size = New System.Drawing.Size(359, 118)
        Me.PimCteHE.SubTitle = ""
        Me.PimCteHE.TabIndex = 8
        Me.PimCteHE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteHE.Title = "CTE-HE"
        'BtnCteHe
        Me.BtnCteHe.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteHe.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteHe.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteHe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteHe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteHe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteHe.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteHe.ForeColor = System.Drawing.Color.White
        Me.BtnCteHe.Location = New System.Drawing.Point(318, 2)
        Me.BtnCteHe.Name = "BtnCteHe"
        Me.BtnCteHe.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHe.TabIndex = 106
        Me.BtnCteHe.Text = "VER"
        Me.BtnCteHe.UseVisualStyleBackColor = False
        'CteHE
        Me.CteHE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteHE.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HE
        Me.CteHE.Controls.Add(Me.BtnZonaClimatica)
        Me.CteHE.Controls.Add(Me.InfoButton_TipoParedHE)
        Me.CteHE.Controls.Add(Me.InfoButton_ValorHE)
        Me.CteHE.Controls.Add(Me.Label23)
        Me.CteHE.Controls.Add(Me.Label22)
        Me.CteHE.Controls.Add(Me.HE_Zona_Climatica)
        Me.CteHE.Controls.Add(Me.Label8)
        Me.CteHE.Controls.Add(Me.HE_Tipo)
        Me.CteHE.Controls.Add(Me.cteHE_valorHE)
        Me.CteHE.ControlValor = Me.cteHE_valorHE
        Me.CteHE.Location = New System.Drawing.Point(5, 25)
        Me.CteHE.Name = "CteHE"
        Me.CteHE.NombreValor = "U (w/m2K)"
        Me.CteHE.Operador = ">="
        Me.CteHE.Size = New System.Drawing.Size(351, 91)
        Me.CteHE.TabIndex = 104
        Me.CteHE.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.CteHE.Value = Nothing
        'BtnZonaClimatica
        Me.BtnZonaClimatica.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnZonaClimatica.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnZonaClimatica.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnZonaClimatica.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnZonaClimatica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnZonaClimatica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BtnZonaClimatica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnZonaClimatica.Location = New System.Drawing.Point(327, 32)
        Me.BtnZonaClimatica.Name = "BtnZonaClimatica"
        Me.BtnZonaClimatica.Size = New System.Drawing.Size(23, 24)
        Me.BtnZonaClimatica.TabIndex = 223
        Me.BtnZonaClimatica.Text = "i"
        Me.BtnZonaClimatica.UseVisualStyleBackColor = True
        'InfoButton_TipoParedHE
        Me.InfoButton_TipoParedHE.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoParedHE.FlatAppearance.BorderSize = 0
        Me.InfoButton_TipoParedHE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoParedHE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoParedHE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_TipoParedHE.Image = CType(resources.GetObject("InfoButton_TipoParedHE.Image"), System.Drawing.Image)
        Me.InfoButton_TipoParedHE.Location = New System.Drawing.Point(328, 6)
        Me.InfoButton_TipoParedHE.Name = "InfoButton_TipoParedHE"
        Me.InfoButton_TipoParedHE.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_TipoParedHE.TabIndex = 222
        Me.InfoButton_TipoParedHE.UseVisualStyleBackColor = False
        'InfoButton_ValorHE
        Me.InfoButton_ValorHE.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatAppearance.BorderSize = 0
        Me.InfoButton_ValorHE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ValorHE.Image = CType(resources.GetObject("InfoButton_ValorHE.Image"), System.Drawing.Image)
        Me.InfoButton_ValorHE.Location = New System.Drawing.Point(328, 63)
        Me.InfoButton_ValorHE.Name = "InfoButton_ValorHE"
        Me.InfoButton_ValorHE.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHE.TabIndex = 146
        Me.InfoButton_ValorHE.UseVisualStyleBackColor = False
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(27, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 15)
        Me.Label23.TabIndex = 144
        Me.Label23.Text = "Zona climática:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(32, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 15)
        Me.Label22.TabIndex = 143
        Me.Label22.Text = "Tipo de pared:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'HE_Zona_Climatica
        Me.HE_Zona_Climatica.DisplayMember = "1"
        Me.HE_Zona_Climatica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HE_Zona_Climatica.Location = New System.Drawing.Point(121, 33)
        Me.HE_Zona_Climatica.Name = "HE_Zona_Climatica"
        Me.HE_Zona_Climatica.Size = New System.Drawing.Size(201, 23)
        Me.HE_Zona_Climatica.TabIndex = 128
        Me.HE_Zona_Climatica.Tag = "ZONA"
        Me.HE_Zona_Climatica.ValueMember = "0"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(83, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 15)
        Me.Label8.TabIndex = 126
        Me.Label8.Text = "Valor HE:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'HE_Tipo
        Me.HE_Tipo.DisplayMember = "1"
        Me.HE_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HE_Tipo.Location = New System.Drawing.Point(121, 5)
        Me.HE_Tipo.Name = "HE_Tipo"
        Me.HE_Tipo.Size = New System.Drawing.Size(201, 23)
        Me.HE_Tipo.TabIndex = 125
        Me.HE_Tipo.Tag = "TIPO"
        Me.HE_Tipo.ValueMember = "0"
        'cteHE_valorHE
        Me.cteHE_valorHE.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHE_valorHE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHE_valorHE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHE_valorHE.ForeColor = System.Drawing.Color.Black
        Me.cteHE_valorHE.Location = New System.Drawing.Point(147, 61)
        Me.cteHE_valorHE.Name = "cteHE_valorHE"
        Me.cteHE_valorHE.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHE_valorHE.Size = New System.Drawing.Size(175, 23)
        Me.cteHE_valorHE.TabIndex = 124
        Me.cteHE_valorHE.Tag = "U (W/m²K) ≤ %VALOR%"
        Me.cteHE_valorHE.Text = "-"
        Me.cteHE_valorHE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'PimCteSI
        Me.PimCteSI.Checked = False
        Me.PimCteSI.Collapsable = False
        Me.PimCteSI.Collapsed = False
        Me.PimCteSI.Controls.Add(Me.Label20)
        Me.PimCteSI.Controls.Add(Me.InfoButton_ParedSustentante)
        Me.PimCteSI.Controls.Add(Me.InfoButton_PropagacionInterior)
        Me.PimCteSI.Controls.Add(Me.BtnCteSi)
        Me.PimCteSI.Controls.Add(Me.SI_Delimitacion)
        Me.PimCteSI.Controls.Add(Me.SI_Separacion)
        Me.PimCteSI.Controls.Add(Me.CteSI1)
        Me.PimCteSI.Controls.Add(Me.CteSI_incendio)
        Me.PimCteSI.Controls.Add(Me.CteSI_pared)
        Me.PimCteSI.Controls.Add(Me.SI_Fachada)
        Me.PimCteSI.Icon = Nothing
        Me.PimCteSI.Location = New System.Drawing.Point(374, 147)
        Me.PimCteSI.Name = "PimCteSI"
        Me.PimCteSI.Selectable = True
        Me.PimCteSI.Size = New System.Drawing.Size(359, 412)
        Me.PimCteSI.SubTitle = ""
        Me.PimCteSI.TabIndex = 7
        Me.PimCteSI.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteSI.Title = "CTE-SI"
        'InfoButton_ParedSustentante
        Me.InfoButton_ParedSustentante.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ParedSustentante.FlatAppearance.BorderSize = 0
        Me.InfoButton_ParedSustentante.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ParedSustentante.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ParedSustentante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ParedSustentante.Image = CType(resources.GetObject("InfoButton_ParedSustentante.Image"), System.Drawing.Image)
        Me.InfoButton_ParedSustentante.Location = New System.Drawing.Point(142, 261)
        Me.InfoButton_ParedSustentante.Name = "InfoButton_ParedSustentante"
        Me.InfoButton_ParedSustentante.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ParedSustentante.TabIndex = 154
        Me.InfoButton_ParedSustentante.UseVisualStyleBackColor = False
        'InfoButton_PropagacionInterior
        Me.InfoButton_PropagacionInterior.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionInterior.FlatAppearance.BorderSize = 0
        Me.InfoButton_PropagacionInterior.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionInterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionInterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_PropagacionInterior.Image = CType(resources.GetObject("InfoButton_PropagacionInterior.Image"), System.Drawing.Image)
        Me.InfoButton_PropagacionInterior.Location = New System.Drawing.Point(151, 32)
        Me.InfoButton_PropagacionInterior.Name = "InfoButton_PropagacionInterior"
        Me.InfoButton_PropagacionInterior.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_PropagacionInterior.TabIndex = 153
        Me.InfoButton_PropagacionInterior.UseVisualStyleBackColor = False
        'BtnCteSi
        Me.BtnCteSi.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteSi.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteSi.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteSi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteSi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteSi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteSi.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteSi.ForeColor = System.Drawing.Color.White
        Me.BtnCteSi.Location = New System.Drawing.Point(318, 2)
        Me.BtnCteSi.Name = "BtnCteSi"
        Me.BtnCteSi.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSi.TabIndex = 152
        Me.BtnCteSi.Text = "VER"
        Me.BtnCteSi.UseVisualStyleBackColor = False
        'SI_Delimitacion
        Me.SI_Delimitacion.Appearance = System.Windows.Forms.Appearance.Button
        Me.SI_Delimitacion.AutoSize = True
        Me.SI_Delimitacion.BackColor = System.Drawing.Color.Transparent
        Me.SI_Delimitacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SI_Delimitacion.FlatAppearance.BorderSize = 0
        Me.SI_Delimitacion.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.SI_Delimitacion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.SI_Delimitacion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.SI_Delimitacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SI_Delimitacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Delimitacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.SI_Delimitacion.Image = CType(resources.GetObject("SI_Delimitacion.Image"), System.Drawing.Image)
        Me.SI_Delimitacion.Location = New System.Drawing.Point(31, 111)
        Me.SI_Delimitacion.Margin = New System.Windows.Forms.Padding(0)
        Me.SI_Delimitacion.Name = "SI_Delimitacion"
        Me.SI_Delimitacion.Size = New System.Drawing.Size(218, 25)
        Me.SI_Delimitacion.Small = True
        Me.SI_Delimitacion.TabIndex = 109
        Me.SI_Delimitacion.Text = "Delimitación sectores de incendio:"
        Me.SI_Delimitacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SI_Delimitacion.UseVisualStyleBackColor = False
        'SI_Separacion
        Me.SI_Separacion.Appearance = System.Windows.Forms.Appearance.Button
        Me.SI_Separacion.AutoSize = True
        Me.SI_Separacion.BackColor = System.Drawing.Color.Transparent
        Me.SI_Separacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SI_Separacion.FlatAppearance.BorderSize = 0
        Me.SI_Separacion.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.SI_Separacion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.SI_Separacion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.SI_Separacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SI_Separacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Separacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.SI_Separacion.Image = CType(resources.GetObject("SI_Separacion.Image"), System.Drawing.Image)
        Me.SI_Separacion.Location = New System.Drawing.Point(31, 56)
        Me.SI_Separacion.Margin = New System.Windows.Forms.Padding(0)
        Me.SI_Separacion.Name = "SI_Separacion"
        Me.SI_Separacion.Size = New System.Drawing.Size(180, 25)
        Me.SI_Separacion.Small = True
        Me.SI_Separacion.TabIndex = 108
        Me.SI_Separacion.Text = "Separación entre viviendas:"
        Me.SI_Separacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SI_Separacion.UseVisualStyleBackColor = False
        'CteSI1
        Me.CteSI1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteSI1.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SI
        Me.CteSI1.Controls.Add(Me.Label12)
        Me.CteSI1.Controls.Add(Me.cteSI_valorFijo)
        Me.CteSI1.ControlValor = Nothing
        Me.CteSI1.Enabled = False
        Me.CteSI1.Location = New System.Drawing.Point(70, 75)
        Me.CteSI1.Name = "CteSI1"
        Me.CteSI1.NombreValor = "EI"
        Me.CteSI1.Operador = ">="
        Me.CteSI1.Size = New System.Drawing.Size(282, 37)
        Me.CteSI1.TabIndex = 106
        Me.CteSI1.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.CteSI1.Value = Nothing
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(69, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 15)
        Me.Label12.TabIndex = 148
        Me.Label12.Text = "Valor SI:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cteSI_valorFijo
        Me.cteSI_valorFijo.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_valorFijo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_valorFijo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_valorFijo.ForeColor = System.Drawing.Color.Black
        Me.cteSI_valorFijo.Location = New System.Drawing.Point(123, 7)
        Me.cteSI_valorFijo.Name = "cteSI_valorFijo"
        Me.cteSI_valorFijo.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_valorFijo.Size = New System.Drawing.Size(129, 23)
        Me.cteSI_valorFijo.TabIndex = 124
        Me.cteSI_valorFijo.Tag = "EI (min) ≥ %VALOR%"
        Me.cteSI_valorFijo.Text = "EI (min 60)"
        Me.cteSI_valorFijo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'CteSI_incendio
        Me.CteSI_incendio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteSI_incendio.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SI
        Me.CteSI_incendio.Controls.Add(Me.InfoButton_AlturaEvacuacion_1)
        Me.CteSI_incendio.Controls.Add(Me.InfoButton_UsoSector_1)
        Me.CteSI_incendio.Controls.Add(Me.Label13)
        Me.CteSI_incendio.Controls.Add(Me.cteSI_valorEI)
        Me.CteSI_incendio.Controls.Add(Me.Label18)
        Me.CteSI_incendio.Controls.Add(Me.Label14)
        Me.CteSI_incendio.Controls.Add(Me.Label17)
        Me.CteSI_incendio.Controls.Add(Me.SI_Altura_Evacuacion)
        Me.CteSI_incendio.Controls.Add(Me.SI_Situacion_Recinto)
        Me.CteSI_incendio.Controls.Add(Me.SI_Uso_Edificio)
        Me.CteSI_incendio.ControlValor = Me.cteSI_valorEI
        Me.CteSI_incendio.Location = New System.Drawing.Point(34, 138)
        Me.CteSI_incendio.Name = "CteSI_incendio"
        Me.CteSI_incendio.NombreValor = "EXIGENCIA EI"
        Me.CteSI_incendio.Operador = "="
        Me.CteSI_incendio.Size = New System.Drawing.Size(322, 115)
        Me.CteSI_incendio.TabIndex = 104
        Me.CteSI_incendio.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.CteSI_incendio.ValoresFijos.Add("TIPO#Propagación entre viviendas. Delimitación sectores de incendio")
        Me.CteSI_incendio.Value = Nothing
        'InfoButton_AlturaEvacuacion_1
        Me.InfoButton_AlturaEvacuacion_1.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_1.FlatAppearance.BorderSize = 0
        Me.InfoButton_AlturaEvacuacion_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_AlturaEvacuacion_1.Image = CType(resources.GetObject("InfoButton_AlturaEvacuacion_1.Image"), System.Drawing.Image)
        Me.InfoButton_AlturaEvacuacion_1.Location = New System.Drawing.Point(295, 64)
        Me.InfoButton_AlturaEvacuacion_1.Name = "InfoButton_AlturaEvacuacion_1"
        Me.InfoButton_AlturaEvacuacion_1.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_AlturaEvacuacion_1.TabIndex = 249
        Me.InfoButton_AlturaEvacuacion_1.UseVisualStyleBackColor = False
        'InfoButton_UsoSector_1
        Me.InfoButton_UsoSector_1.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_1.FlatAppearance.BorderSize = 0
        Me.InfoButton_UsoSector_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_UsoSector_1.Image = CType(resources.GetObject("InfoButton_UsoSector_1.Image"), System.Drawing.Image)
        Me.InfoButton_UsoSector_1.Location = New System.Drawing.Point(295, 6)
        Me.InfoButton_UsoSector_1.Name = "InfoButton_UsoSector_1"
        Me.InfoButton_UsoSector_1.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_UsoSector_1.TabIndex = 248
        Me.InfoButton_UsoSector_1.UseVisualStyleBackColor = False
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(105, 93)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 15)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "Valor SI:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cteSI_valorEI
        Me.cteSI_valorEI.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_valorEI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_valorEI.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_valorEI.ForeColor = System.Drawing.Color.Black
        Me.cteSI_valorEI.Location = New System.Drawing.Point(159, 89)
        Me.cteSI_valorEI.Name = "cteSI_valorEI"
        Me.cteSI_valorEI.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_valorEI.Size = New System.Drawing.Size(130, 23)
        Me.cteSI_valorEI.TabIndex = 146
        Me.cteSI_valorEI.Tag = "EI (min) ≥ %VALOR%"
        Me.cteSI_valorEI.Text = "-"
        Me.cteSI_valorEI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(48, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 15)
        Me.Label18.TabIndex = 145
        Me.Label18.Text = "Uso del sector:"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 15)
        Me.Label14.TabIndex = 144
        Me.Label14.Text = "Situación del sector:"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(121, 15)
        Me.Label17.TabIndex = 143
        Me.Label17.Text = "Altura de evacuación:"
        'SI_Altura_Evacuacion
        Me.SI_Altura_Evacuacion.DisplayMember = "1"
        Me.SI_Altura_Evacuacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Altura_Evacuacion.Location = New System.Drawing.Point(138, 60)
        Me.SI_Altura_Evacuacion.Name = "SI_Altura_Evacuacion"
        Me.SI_Altura_Evacuacion.Size = New System.Drawing.Size(151, 23)
        Me.SI_Altura_Evacuacion.TabIndex = 142
        Me.SI_Altura_Evacuacion.Tag = "ALTURA DE EVACUACIÓN"
        Me.SI_Altura_Evacuacion.ValueMember = "0"
        'SI_Situacion_Recinto
        Me.SI_Situacion_Recinto.DisplayMember = "1"
        Me.SI_Situacion_Recinto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Situacion_Recinto.Location = New System.Drawing.Point(138, 31)
        Me.SI_Situacion_Recinto.Name = "SI_Situacion_Recinto"
        Me.SI_Situacion_Recinto.Size = New System.Drawing.Size(151, 23)
        Me.SI_Situacion_Recinto.TabIndex = 141
        Me.SI_Situacion_Recinto.Tag = "SITUACIÓN RECINTO"
        Me.SI_Situacion_Recinto.ValueMember = "0"
        'SI_Uso_Edificio
        Me.SI_Uso_Edificio.DisplayMember = "1"
        Me.SI_Uso_Edificio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Uso_Edificio.Location = New System.Drawing.Point(138, 3)
        Me.SI_Uso_Edificio.Name = "SI_Uso_Edificio"
        Me.SI_Uso_Edificio.Size = New System.Drawing.Size(151, 23)
        Me.SI_Uso_Edificio.TabIndex = 140
        Me.SI_Uso_Edificio.Tag = "USO EDIFICIO"
        Me.SI_Uso_Edificio.ValueMember = "0"
        'CteSI_pared
        Me.CteSI_pared.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteSI_pared.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SI
        Me.CteSI_pared.Controls.Add(Me.InfoButton_AlturaEvacuacion_2)
        Me.CteSI_pared.Controls.Add(Me.InfoButton_UsoSector_2)
        Me.CteSI_pared.Controls.Add(Me.Label24)
        Me.CteSI_pared.Controls.Add(Me.cteSI_valorR)
        Me.CteSI_pared.Controls.Add(Me.Label26)
        Me.CteSI_pared.Controls.Add(Me.Label28)
        Me.CteSI_pared.Controls.Add(Me.Label29)
        Me.CteSI_pared.Controls.Add(Me.SI_Altura_Evacuacion2)
        Me.CteSI_pared.Controls.Add(Me.SI_Situacion_Recinto2)
        Me.CteSI_pared.Controls.Add(Me.SI_Uso_Edificio2)
        Me.CteSI_pared.ControlValor = Me.cteSI_valorR
        Me.CteSI_pared.Location = New System.Drawing.Point(35, 286)
        Me.CteSI_pared.Name = "CteSI_pared"
        Me.CteSI_pared.NombreValor = "EXIGENCIA R"
        Me.CteSI_pared.Operador = "="
        Me.CteSI_pared.Size = New System.Drawing.Size(322, 115)
        Me.CteSI_pared.TabIndex = 151
        Me.CteSI_pared.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.CteSI_pared.ValoresFijos.Add("TIPO#Resistencia a fuego de la estructura")
        Me.CteSI_pared.Value = Nothing
        'InfoButton_AlturaEvacuacion_2
        Me.InfoButton_AlturaEvacuacion_2.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_2.FlatAppearance.BorderSize = 0
        Me.InfoButton_AlturaEvacuacion_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_AlturaEvacuacion_2.Image = CType(resources.GetObject("InfoButton_AlturaEvacuacion_2.Image"), System.Drawing.Image)
        Me.InfoButton_AlturaEvacuacion_2.Location = New System.Drawing.Point(295, 64)
        Me.InfoButton_AlturaEvacuacion_2.Name = "InfoButton_AlturaEvacuacion_2"
        Me.InfoButton_AlturaEvacuacion_2.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_AlturaEvacuacion_2.TabIndex = 251
        Me.InfoButton_AlturaEvacuacion_2.UseVisualStyleBackColor = False
        'InfoButton_UsoSector_2
        Me.InfoButton_UsoSector_2.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_2.FlatAppearance.BorderSize = 0
        Me.InfoButton_UsoSector_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_UsoSector_2.Image = CType(resources.GetObject("InfoButton_UsoSector_2.Image"), System.Drawing.Image)
        Me.InfoButton_UsoSector_2.Location = New System.Drawing.Point(295, 6)
        Me.InfoButton_UsoSector_2.Name = "InfoButton_UsoSector_2"
        Me.InfoButton_UsoSector_2.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_UsoSector_2.TabIndex = 250
        Me.InfoButton_UsoSector_2.UseVisualStyleBackColor = False
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(105, 93)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 15)
        Me.Label24.TabIndex = 147
        Me.Label24.Text = "Valor SI:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cteSI_valorR
        Me.cteSI_valorR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_valorR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_valorR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_valorR.ForeColor = System.Drawing.Color.Black
        Me.cteSI_valorR.Location = New System.Drawing.Point(159, 89)
        Me.cteSI_valorR.Name = "cteSI_valorR"
        Me.cteSI_valorR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_valorR.Size = New System.Drawing.Size(130, 23)
        Me.cteSI_valorR.TabIndex = 146
        Me.cteSI_valorR.Tag = "R (min) ≥ %VALOR%"
        Me.cteSI_valorR.Text = "-"
        Me.cteSI_valorR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(48, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 15)
        Me.Label26.TabIndex = 145
        Me.Label26.Text = "Uso del sector:"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(19, 34)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(113, 15)
        Me.Label28.TabIndex = 144
        Me.Label28.Text = "Situación del sector:"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(11, 63)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(121, 15)
        Me.Label29.TabIndex = 143
        Me.Label29.Text = "Altura de evacuación:"
        'SI_Altura_Evacuacion2
        Me.SI_Altura_Evacuacion2.DisplayMember = "1"
        Me.SI_Altura_Evacuacion2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Altura_Evacuacion2.Location = New System.Drawing.Point(138, 60)
        Me.SI_Altura_Evacuacion2.Name = "SI_Altura_Evacuacion2"
        Me.SI_Altura_Evacuacion2.Size = New System.Drawing.Size(151, 23)
        Me.SI_Altura_Evacuacion2.TabIndex = 142
        Me.SI_Altura_Evacuacion2.Tag = "ALTURA DE EVACUACIÓN"
        Me.SI_Altura_Evacuacion2.ValueMember = "0"
        'SI_Situacion_Recinto2
        Me.SI_Situacion_Recinto2.DisplayMember = "1"
        Me.SI_Situacion_Recinto2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Situacion_Recinto2.Location = New System.Drawing.Point(138, 31)
        Me.SI_Situacion_Recinto2.Name = "SI_Situacion_Recinto2"
        Me.SI_Situacion_Recinto2.Size = New System.Drawing.Size(151, 23)
        Me.SI_Situacion_Recinto2.TabIndex = 141
        Me.SI_Situacion_Recinto2.Tag = "SITUACIÓN RECINTO"
        Me.SI_Situacion_Recinto2.ValueMember = "0"
        'SI_Uso_Edificio2
        Me.SI_Uso_Edificio2.DisplayMember = "1"
        Me.SI_Uso_Edificio2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Uso_Edificio2.Location = New System.Drawing.Point(138, 3)
        Me.SI_Uso_Edificio2.Name = "SI_Uso_Edificio2"
        Me.SI_Uso_Edificio2.Size = New System.Drawing.Size(151, 23)
        Me.SI_Uso_Edificio2.TabIndex = 140
        Me.SI_Uso_Edificio2.Tag = "USO EDIFICIO"
        Me.SI_Uso_Edificio2.ValueMember = "0"
        'SI_Fachada
        Me.SI_Fachada.Appearance = System.Windows.Forms.Appearance.Button
        Me.SI_Fachada.AutoSize = True
        Me.SI_Fachada.BackColor = System.Drawing.Color.Transparent
        Me.SI_Fachada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SI_Fachada.FlatAppearance.BorderSize = 0
        Me.SI_Fachada.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.SI_Fachada.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.SI_Fachada.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.SI_Fachada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SI_Fachada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Fachada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.SI_Fachada.Image = CType(resources.GetObject("SI_Fachada.Image"), System.Drawing.Image)
        Me.SI_Fachada.Location = New System.Drawing.Point(11, 258)
        Me.SI_Fachada.Margin = New System.Windows.Forms.Padding(0)
        Me.SI_Fachada.Name = "SI_Fachada"
        Me.SI_Fachada.Size = New System.Drawing.Size(134, 25)
        Me.SI_Fachada.Small = True
        Me.SI_Fachada.TabIndex = 149
        Me.SI_Fachada.Text = "Pared sustentante:"
        Me.SI_Fachada.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SI_Fachada.UseVisualStyleBackColor = False
        'PimCteHR
        Me.PimCteHR.Checked = False
        Me.PimCteHR.Collapsable = False
        Me.PimCteHR.Collapsed = False
        Me.PimCteHR.Controls.Add(Me.LabelHRBandas)
        Me.PimCteHR.Controls.Add(Me.InfoButton_TipoParedHR)
        Me.PimCteHR.Controls.Add(Me.InfoButton_OpcionSimplificada)
        Me.PimCteHR.Controls.Add(Me.InfoButton_ValoresHR)
        Me.PimCteHR.Controls.Add(Me.H_HR_Otras)
        Me.PimCteHR.Controls.Add(Me.H_HR_Silensis)
        Me.PimCteHR.Controls.Add(Me.cteHR_Tipo)
        Me.PimCteHR.Controls.Add(Me.ImgReload)
        Me.PimCteHR.Controls.Add(Me.InfoButton_ExigenciaHR)
        Me.PimCteHR.Controls.Add(Me.Label1)
        Me.PimCteHR.Controls.Add(Me.LabelRa)
        Me.PimCteHR.Controls.Add(Me.LabelM)
        Me.PimCteHR.Controls.Add(Me.LabelOpcionGeneral)
        Me.PimCteHR.Controls.Add(Me.Btn_Buscar_OpcionGeneral)
        Me.PimCteHR.Controls.Add(Me.Label10)
        Me.PimCteHR.Controls.Add(Me.CB_ParedSeparadora)
        Me.PimCteHR.Controls.Add(Me.LabelOpcionSimplificada)
        Me.PimCteHR.Controls.Add(Me.Label7)
        Me.PimCteHR.Controls.Add(Me.cteHR_valorHR)
        Me.PimCteHR.Controls.Add(Me.Label21)
        Me.PimCteHR.Controls.Add(Me.BtnCteHr)
        Me.PimCteHR.Controls.Add(Me.BtnSilensis)
        Me.PimCteHR.Controls.Add(Me.Label16)
        Me.PimCteHR.Controls.Add(Me.cteHR_ARa)
        Me.PimCteHR.Controls.Add(Me.BtnCondicionesMinimas)
        Me.PimCteHR.Controls.Add(Me.CteHR)
        Me.PimCteHR.Controls.Add(Me.Label27)
        Me.PimCteHR.Controls.Add(Me.H_HR_General)
        Me.PimCteHR.Controls.Add(Me.H_HR_Simplificada)
        Me.PimCteHR.Icon = Nothing
        Me.PimCteHR.Location = New System.Drawing.Point(6, 26)
        Me.PimCteHR.Name = "PimCteHR"
        Me.PimCteHR.Selectable = True
        Me.PimCteHR.Size = New System.Drawing.Size(359, 464)
        Me.PimCteHR.SubTitle = ""
        Me.PimCteHR.TabIndex = 3
        Me.PimCteHR.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteHR.Title = "CTE-HR"
        'LabelHRBandas
        Me.LabelHRBandas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelHRBandas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHRBandas.Location = New System.Drawing.Point(180, 333)
        Me.LabelHRBandas.MaximumSize = New System.Drawing.Size(168, 45)
        Me.LabelHRBandas.Name = "LabelHRBandas"
        Me.LabelHRBandas.Size = New System.Drawing.Size(168, 45)
        Me.LabelHRBandas.TabIndex = 239
        Me.LabelHRBandas.Text = "Tipo 2. Dos o tres hojas con bandas perimetrales"
        Me.LabelHRBandas.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'InfoButton_TipoParedHR
        Me.InfoButton_TipoParedHR.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoParedHR.FlatAppearance.BorderSize = 0
        Me.InfoButton_TipoParedHR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoParedHR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoParedHR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_TipoParedHR.Image = CType(resources.GetObject("InfoButton_TipoParedHR.Image"), System.Drawing.Image)
        Me.InfoButton_TipoParedHR.Location = New System.Drawing.Point(333, 31)
        Me.InfoButton_TipoParedHR.Name = "InfoButton_TipoParedHR"
        Me.InfoButton_TipoParedHR.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_TipoParedHR.TabIndex = 238
        Me.InfoButton_TipoParedHR.UseVisualStyleBackColor = False
        'InfoButton_OpcionSimplificada
        Me.InfoButton_OpcionSimplificada.Cursor = System.Windows.Forms.Cursors.Help
        Me.InfoButton_OpcionSimplificada.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InfoButton_OpcionSimplificada.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_OpcionSimplificada.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_OpcionSimplificada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_OpcionSimplificada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.InfoButton_OpcionSimplificada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoButton_OpcionSimplificada.Location = New System.Drawing.Point(151, 288)
        Me.InfoButton_OpcionSimplificada.Name = "InfoButton_OpcionSimplificada"
        Me.InfoButton_OpcionSimplificada.Size = New System.Drawing.Size(23, 24)
        Me.InfoButton_OpcionSimplificada.TabIndex = 236
        Me.InfoButton_OpcionSimplificada.Text = "i"
        Me.InfoButton_OpcionSimplificada.UseVisualStyleBackColor = True
        'InfoButton_ValoresHR
        Me.InfoButton_ValoresHR.Cursor = System.Windows.Forms.Cursors.Help
        Me.InfoButton_ValoresHR.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InfoButton_ValoresHR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_ValoresHR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_ValoresHR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ValoresHR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.InfoButton_ValoresHR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoButton_ValoresHR.Location = New System.Drawing.Point(284, 93)
        Me.InfoButton_ValoresHR.Name = "InfoButton_ValoresHR"
        Me.InfoButton_ValoresHR.Size = New System.Drawing.Size(23, 24)
        Me.InfoButton_ValoresHR.TabIndex = 235
        Me.InfoButton_ValoresHR.Text = "i"
        Me.InfoButton_ValoresHR.UseVisualStyleBackColor = True
        'H_HR_Otras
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
        Me.H_HR_Otras.Location = New System.Drawing.Point(35, 176)
        Me.H_HR_Otras.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HR_Otras.Name = "H_HR_Otras"
        Me.H_HR_Otras.Size = New System.Drawing.Size(109, 25)
        Me.H_HR_Otras.Small = True
        Me.H_HR_Otras.TabIndex = 234
        Me.H_HR_Otras.Text = "Otras paredes"
        Me.H_HR_Otras.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HR_Otras.UseVisualStyleBackColor = False
        'H_HR_Silensis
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
        Me.H_HR_Silensis.Location = New System.Drawing.Point(35, 153)
        Me.H_HR_Silensis.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HR_Silensis.Name = "H_HR_Silensis"
        Me.H_HR_Silensis.Size = New System.Drawing.Size(188, 25)
        Me.H_HR_Silensis.Small = True
        Me.H_HR_Silensis.TabIndex = 233
        Me.H_HR_Silensis.Text = "Paredes Herramienta Silensis"
        Me.H_HR_Silensis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HR_Silensis.UseVisualStyleBackColor = False
        'cteHR_Tipo
        Me.cteHR_Tipo.DisplayMember = "1"
        Me.cteHR_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_Tipo.Location = New System.Drawing.Point(119, 30)
        Me.cteHR_Tipo.Name = "cteHR_Tipo"
        Me.cteHR_Tipo.Size = New System.Drawing.Size(208, 23)
        Me.cteHR_Tipo.TabIndex = 232
        Me.cteHR_Tipo.ValueMember = "0"
        'ImgReload
        Me.ImgReload.BackColor = System.Drawing.Color.Transparent
        Me.ImgReload.FlatAppearance.BorderSize = 0
        Me.ImgReload.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ImgReload.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ImgReload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImgReload.Image = My.Resources.Resources.reload
        Me.ImgReload.Location = New System.Drawing.Point(329, 244)
        Me.ImgReload.Name = "ImgReload"
        Me.ImgReload.Size = New System.Drawing.Size(18, 18)
        Me.ImgReload.TabIndex = 222
        Me.ImgReload.UseVisualStyleBackColor = False
        Me.ImgReload.Visible = False
        'InfoButton_ExigenciaHR
        Me.InfoButton_ExigenciaHR.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ExigenciaHR.FlatAppearance.BorderSize = 0
        Me.InfoButton_ExigenciaHR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ExigenciaHR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ExigenciaHR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ExigenciaHR.Image = CType(resources.GetObject("InfoButton_ExigenciaHR.Image"), System.Drawing.Image)
        Me.InfoButton_ExigenciaHR.Location = New System.Drawing.Point(333, 61)
        Me.InfoButton_ExigenciaHR.Name = "InfoButton_ExigenciaHR"
        Me.InfoButton_ExigenciaHR.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ExigenciaHR.TabIndex = 231
        Me.InfoButton_ExigenciaHR.UseVisualStyleBackColor = False
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(90, 337)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 230
        Me.Label1.Text = "RA (dBA)"
        'LabelRa
        Me.LabelRa.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelRa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRa.ForeColor = System.Drawing.Color.Black
        Me.LabelRa.Location = New System.Drawing.Point(84, 357)
        Me.LabelRa.Name = "LabelRa"
        Me.LabelRa.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LabelRa.Size = New System.Drawing.Size(67, 21)
        Me.LabelRa.TabIndex = 229
        Me.LabelRa.Tag = ""
        Me.LabelRa.Text = "-"
        Me.LabelRa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LabelM
        Me.LabelM.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelM.ForeColor = System.Drawing.Color.Black
        Me.LabelM.Location = New System.Drawing.Point(18, 357)
        Me.LabelM.Name = "LabelM"
        Me.LabelM.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LabelM.Size = New System.Drawing.Size(67, 21)
        Me.LabelM.TabIndex = 228
        Me.LabelM.Tag = ""
        Me.LabelM.Text = "-"
        Me.LabelM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LabelOpcionGeneral
        Me.LabelOpcionGeneral.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOpcionGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelOpcionGeneral.Location = New System.Drawing.Point(8, 201)
        Me.LabelOpcionGeneral.Name = "LabelOpcionGeneral"
        Me.LabelOpcionGeneral.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelOpcionGeneral.Size = New System.Drawing.Size(339, 21)
        Me.LabelOpcionGeneral.TabIndex = 227
        Me.LabelOpcionGeneral.Text = "Pared separadora"
        Me.LabelOpcionGeneral.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Btn_Buscar_OpcionGeneral
        Me.Btn_Buscar_OpcionGeneral.Location = New System.Drawing.Point(223, 242)
        Me.Btn_Buscar_OpcionGeneral.Name = "Btn_Buscar_OpcionGeneral"
        Me.Btn_Buscar_OpcionGeneral.Size = New System.Drawing.Size(104, 23)
        Me.Btn_Buscar_OpcionGeneral.TabIndex = 226
        Me.Btn_Buscar_OpcionGeneral.Text = "Buscar"
        Me.Btn_Buscar_OpcionGeneral.UseVisualStyleBackColor = True
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 337)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 15)
        Me.Label10.TabIndex = 223
        Me.Label10.Text = "m (Kg/m²)"
        'CB_ParedSeparadora
        Me.CB_ParedSeparadora.FormattingEnabled = True
        Me.CB_ParedSeparadora.Location = New System.Drawing.Point(18, 357)
        Me.CB_ParedSeparadora.Name = "CB_ParedSeparadora"
        Me.CB_ParedSeparadora.Separador = "   /   "
        Me.CB_ParedSeparadora.Size = New System.Drawing.Size(150, 21)
        Me.CB_ParedSeparadora.TabIndex = 224
        'LabelOpcionSimplificada
        Me.LabelOpcionSimplificada.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOpcionSimplificada.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelOpcionSimplificada.Location = New System.Drawing.Point(8, 313)
        Me.LabelOpcionSimplificada.Name = "LabelOpcionSimplificada"
        Me.LabelOpcionSimplificada.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelOpcionSimplificada.Size = New System.Drawing.Size(339, 21)
        Me.LabelOpcionSimplificada.TabIndex = 225
        Me.LabelOpcionSimplificada.Text = "Pared separadora"
        Me.LabelOpcionSimplificada.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(104, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 15)
        Me.Label7.TabIndex = 221
        Me.Label7.Text = "Exigencia HR:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cteHR_valorHR
        Me.cteHR_valorHR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_valorHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_valorHR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_valorHR.ForeColor = System.Drawing.Color.Black
        Me.cteHR_valorHR.Location = New System.Drawing.Point(190, 58)
        Me.cteHR_valorHR.Name = "cteHR_valorHR"
        Me.cteHR_valorHR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_valorHR.Size = New System.Drawing.Size(137, 23)
        Me.cteHR_valorHR.TabIndex = 222
        Me.cteHR_valorHR.Tag = "Dnta ≥ %VALOR% dBA"
        Me.cteHR_valorHR.Text = "-"
        Me.cteHR_valorHR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(8, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(270, 15)
        Me.Label21.TabIndex = 218
        Me.Label21.Text = "Valor HR según el método de verificación acústica"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'BtnCteHr
        Me.BtnCteHr.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteHr.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteHr.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteHr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteHr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteHr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteHr.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteHr.ForeColor = System.Drawing.Color.White
        Me.BtnCteHr.Location = New System.Drawing.Point(318, 2)
        Me.BtnCteHr.Name = "BtnCteHr"
        Me.BtnCteHr.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHr.TabIndex = 149
        Me.BtnCteHr.Text = "VER"
        Me.BtnCteHr.UseVisualStyleBackColor = False
        'BtnSilensis
        Me.BtnSilensis.Location = New System.Drawing.Point(145, 125)
        Me.BtnSilensis.Name = "BtnSilensis"
        Me.BtnSilensis.Size = New System.Drawing.Size(182, 23)
        Me.BtnSilensis.TabIndex = 148
        Me.BtnSilensis.Text = "Paredes Herramienta Silensis"
        Me.BtnSilensis.UseVisualStyleBackColor = True
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(136, 390)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 15)
        Me.Label16.TabIndex = 134
        Me.Label16.Text = "∆RA (dBA):"
        'cteHR_ARa
        Me.cteHR_ARa.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_ARa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_ARa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_ARa.ForeColor = System.Drawing.Color.Black
        Me.cteHR_ARa.Location = New System.Drawing.Point(210, 386)
        Me.cteHR_ARa.Name = "cteHR_ARa"
        Me.cteHR_ARa.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_ARa.Size = New System.Drawing.Size(117, 23)
        Me.cteHR_ARa.TabIndex = 133
        Me.cteHR_ARa.Tag = "%VALOR%"
        Me.cteHR_ARa.Text = "-"
        Me.cteHR_ARa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'BtnCondicionesMinimas
        Me.BtnCondicionesMinimas.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCondicionesMinimas.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCondicionesMinimas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCondicionesMinimas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCondicionesMinimas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCondicionesMinimas.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCondicionesMinimas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCondicionesMinimas.Location = New System.Drawing.Point(11, 420)
        Me.BtnCondicionesMinimas.Name = "BtnCondicionesMinimas"
        Me.BtnCondicionesMinimas.Size = New System.Drawing.Size(336, 39)
        Me.BtnCondicionesMinimas.TabIndex = 146
        Me.BtnCondicionesMinimas.Text = "VER Condiciones mínimas de la fachada y el forjado en función de la separadora y " &
    "los tabiques"
        Me.BtnCondicionesMinimas.UseVisualStyleBackColor = True
        'CteHR
        Me.CteHR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteHR.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HR
        Me.CteHR.Controls.Add(Me.TextBox_HR_RA)
        Me.CteHR.Controls.Add(Me.TextBox_HR_M)
        Me.CteHR.Controls.Add(Me.Label42)
        Me.CteHR.Controls.Add(Me.Label43)
        Me.CteHR.ControlValor = Nothing
        Me.CteHR.Location = New System.Drawing.Point(23, 227)
        Me.CteHR.Name = "CteHR"
        Me.CteHR.NombreValor = "EXIGENCIA RA (dBA)1"
        Me.CteHR.Operador = "="
        Me.CteHR.Size = New System.Drawing.Size(194, 53)
        Me.CteHR.TabIndex = 143
        Me.CteHR.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.CteHR.Value = Nothing
        'TextBox_HR_RA
        Me.TextBox_HR_RA.Enabled = False
        Me.TextBox_HR_RA.Location = New System.Drawing.Point(73, 29)
        Me.TextBox_HR_RA.Name = "TextBox_HR_RA"
        Me.TextBox_HR_RA.Size = New System.Drawing.Size(117, 20)
        Me.TextBox_HR_RA.TabIndex = 144
        Me.TextBox_HR_RA.Tag = "Ra (dBA)"
        Me.TextBox_HR_RA.Text = "0"
        Me.TextBox_HR_RA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox_HR_M
        Me.TextBox_HR_M.Enabled = False
        Me.TextBox_HR_M.Location = New System.Drawing.Point(73, 3)
        Me.TextBox_HR_M.Name = "TextBox_HR_M"
        Me.TextBox_HR_M.Size = New System.Drawing.Size(117, 20)
        Me.TextBox_HR_M.TabIndex = 143
        Me.TextBox_HR_M.Tag = "m (kg/m2)"
        Me.TextBox_HR_M.Text = "0"
        Me.TextBox_HR_M.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(12, 31)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(58, 15)
        Me.Label42.TabIndex = 131
        Me.Label42.Text = "RA (dBA):"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(5, 5)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(66, 15)
        Me.Label43.TabIndex = 130
        Me.Label43.Text = "m (Kg/m²):"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(39, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(66, 15)
        Me.Label27.TabIndex = 142
        Me.Label27.Text = "Tipo pared:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'H_HR_General
        Me.H_HR_General.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_HR_General.AutoSize = True
        Me.H_HR_General.BackColor = System.Drawing.Color.Transparent
        Me.H_HR_General.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_HR_General.FlatAppearance.BorderSize = 0
        Me.H_HR_General.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_HR_General.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_HR_General.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_HR_General.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_HR_General.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_HR_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_HR_General.Image = CType(resources.GetObject("H_HR_General.Image"), System.Drawing.Image)
        Me.H_HR_General.Location = New System.Drawing.Point(11, 124)
        Me.H_HR_General.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HR_General.Name = "H_HR_General"
        Me.H_HR_General.Size = New System.Drawing.Size(121, 25)
        Me.H_HR_General.Small = True
        Me.H_HR_General.TabIndex = 106
        Me.H_HR_General.Text = "Opción general:"
        Me.H_HR_General.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HR_General.UseVisualStyleBackColor = False
        'H_HR_Simplificada
        Me.H_HR_Simplificada.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_HR_Simplificada.AutoSize = True
        Me.H_HR_Simplificada.BackColor = System.Drawing.Color.Transparent
        Me.H_HR_Simplificada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_HR_Simplificada.FlatAppearance.BorderSize = 0
        Me.H_HR_Simplificada.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_HR_Simplificada.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_HR_Simplificada.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_HR_Simplificada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_HR_Simplificada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_HR_Simplificada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_HR_Simplificada.Image = CType(resources.GetObject("H_HR_Simplificada.Image"), System.Drawing.Image)
        Me.H_HR_Simplificada.Location = New System.Drawing.Point(11, 289)
        Me.H_HR_Simplificada.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HR_Simplificada.Name = "H_HR_Simplificada"
        Me.H_HR_Simplificada.Size = New System.Drawing.Size(146, 25)
        Me.H_HR_Simplificada.Small = True
        Me.H_HR_Simplificada.TabIndex = 132
        Me.H_HR_Simplificada.Text = "Opción simplificada:"
        Me.H_HR_Simplificada.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HR_Simplificada.UseVisualStyleBackColor = False
        'PimCteSE
        Me.PimCteSE.Checked = False
        Me.PimCteSE.Collapsable = False
        Me.PimCteSE.Collapsed = False
        Me.PimCteSE.Controls.Add(Me.BtnCteSe)
        Me.PimCteSE.Controls.Add(Me.CteSE)
        Me.PimCteSE.Icon = Nothing
        Me.PimCteSE.Location = New System.Drawing.Point(8, 494)
        Me.PimCteSE.Name = "PimCteSE"
        Me.PimCteSE.Selectable = True
        Me.PimCteSE.Size = New System.Drawing.Size(359, 65)
        Me.PimCteSE.SubTitle = ""
        Me.PimCteSE.TabIndex = 4
        Me.PimCteSE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteSE.Title = "CTE-SE F"
        'BtnCteSe
        Me.BtnCteSe.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteSe.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteSe.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteSe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteSe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteSe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteSe.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteSe.ForeColor = System.Drawing.Color.White
        Me.BtnCteSe.Location = New System.Drawing.Point(318, 2)
        Me.BtnCteSe.Name = "BtnCteSe"
        Me.BtnCteSe.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSe.TabIndex = 106
        Me.BtnCteSe.Text = "VER"
        Me.BtnCteSe.UseVisualStyleBackColor = False
        'CteSE
        Me.CteSE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteSE.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SE
        Me.CteSE.Controls.Add(Me.InfoButton_CondicionEstructural)
        Me.CteSE.Controls.Add(Me.Label32)
        Me.CteSE.Controls.Add(Me.SE_Condicion_Estructural)
        Me.CteSE.ControlValor = Nothing
        Me.CteSE.Location = New System.Drawing.Point(6, 25)
        Me.CteSE.Name = "CteSE"
        Me.CteSE.NombreValor = "DATO 'U'"
        Me.CteSE.Operador = "<="
        Me.CteSE.Size = New System.Drawing.Size(349, 36)
        Me.CteSE.TabIndex = 3
        Me.CteSE.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.CteSE.Value = Nothing
        'InfoButton_CondicionEstructural
        Me.InfoButton_CondicionEstructural.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_CondicionEstructural.FlatAppearance.BorderSize = 0
        Me.InfoButton_CondicionEstructural.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_CondicionEstructural.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_CondicionEstructural.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_CondicionEstructural.Image = CType(resources.GetObject("InfoButton_CondicionEstructural.Image"), System.Drawing.Image)
        Me.InfoButton_CondicionEstructural.Location = New System.Drawing.Point(327, 7)
        Me.InfoButton_CondicionEstructural.Name = "InfoButton_CondicionEstructural"
        Me.InfoButton_CondicionEstructural.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_CondicionEstructural.TabIndex = 155
        Me.InfoButton_CondicionEstructural.UseVisualStyleBackColor = False
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(12, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(124, 15)
        Me.Label32.TabIndex = 142
        Me.Label32.Text = "Condición estructural:"
        'SE_Condicion_Estructural
        Me.SE_Condicion_Estructural.DisplayMember = "1"
        Me.SE_Condicion_Estructural.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Condicion_Estructural.Location = New System.Drawing.Point(146, 6)
        Me.SE_Condicion_Estructural.Name = "SE_Condicion_Estructural"
        Me.SE_Condicion_Estructural.Size = New System.Drawing.Size(175, 23)
        Me.SE_Condicion_Estructural.TabIndex = 86
        Me.SE_Condicion_Estructural.Tag = "CTE SE"
        Me.SE_Condicion_Estructural.ValueMember = "0"
        'PanelCumpleUsuario
        Me.PanelCumpleUsuario.AutoSize = True
        Me.PanelCumpleUsuario.Checked = False
        Me.PanelCumpleUsuario.Collapsable = False
        Me.PanelCumpleUsuario.Collapsed = False
        Me.PanelCumpleUsuario.Controls.Add(Me.PanelFiltros)
        Me.PanelCumpleUsuario.Icon = Nothing
        Me.PanelCumpleUsuario.Location = New System.Drawing.Point(13, 573)
        Me.PanelCumpleUsuario.Name = "PanelCumpleUsuario"
        Me.PanelCumpleUsuario.Selectable = False
        Me.PanelCumpleUsuario.Size = New System.Drawing.Size(740, 168)
        Me.PanelCumpleUsuario.SubTitle = ""
        Me.PanelCumpleUsuario.TabIndex = 2
        Me.PanelCumpleUsuario.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleUsuario.Title = "BUSCAR TABIQUES QUE CUMPLAN LAS SIGUIENTES PRESTACIONES:"
        'PanelFiltros
        Me.PanelFiltros.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelFiltros.AutoSize = True
        Me.PanelFiltros.Location = New System.Drawing.Point(3, 24)
        Me.PanelFiltros.Name = "PanelFiltros"
        Me.PanelFiltros.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelFiltros.Size = New System.Drawing.Size(735, 142)
        Me.PanelFiltros.TabIndex = 4
        'PanelListado
        Me.PanelListado.Checked = True
        Me.PanelListado.Collapsable = False
        Me.PanelListado.Collapsed = False
        Me.PanelListado.Controls.Add(Me.ButtonLeyendaFamilias)
        Me.PanelListado.Controls.Add(Me.PimListaFamilias)
        Me.PanelListado.Icon = Nothing
        Me.PanelListado.Location = New System.Drawing.Point(13, 747)
        Me.PanelListado.Name = "PanelListado"
        Me.PanelListado.Selectable = False
        Me.PanelListado.Size = New System.Drawing.Size(740, 246)
        Me.PanelListado.SubTitle = "14 tabiques encontrados"
        Me.PanelListado.TabIndex = 3
        Me.PanelListado.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelListado.Title = "LOS TABIQUES QUE CUMPLEN LOS CRITERIOS SON:"
        'ButtonLeyendaFamilias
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
        Me.ButtonLeyendaFamilias.TabIndex = 150
        Me.ButtonLeyendaFamilias.Text = "LEYENDA"
        Me.ButtonLeyendaFamilias.UseVisualStyleBackColor = False
        'PimListaFamilias
        Me.PimListaFamilias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PimListaFamilias.current = Nothing
        Me.PimListaFamilias.currentItem = Nothing
        Me.PimListaFamilias.Location = New System.Drawing.Point(3, 27)
        Me.PimListaFamilias.Name = "PimListaFamilias"
        Me.PimListaFamilias.Size = New System.Drawing.Size(734, 214)
        Me.PimListaFamilias.sortField = "Unique ref"
        Me.PimListaFamilias.TabIndex = 3
        Me.PimListaFamilias.TipoObjeto = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        'PanelBeneficios
        Me.PanelBeneficios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelBeneficios.Checked = False
        Me.PanelBeneficios.Collapsable = False
        Me.PanelBeneficios.Collapsed = False
        Me.PanelBeneficios.Controls.Add(Me.Ben_Ecologico)
        Me.PanelBeneficios.Controls.Add(Me.Ben_ResistenciaHeladas)
        Me.PanelBeneficios.Controls.Add(Me.Ben_resistenciaFuego)
        Me.PanelBeneficios.Controls.Add(Me.Ben_Termico)
        Me.PanelBeneficios.Controls.Add(Me.Bnf_Estanqueidad)
        Me.PanelBeneficios.Controls.Add(Me.PimItemBeneficio5)
        Me.PanelBeneficios.Icon = Nothing
        Me.PanelBeneficios.Location = New System.Drawing.Point(13, 999)
        Me.PanelBeneficios.Name = "PanelBeneficios"
        Me.PanelBeneficios.Selectable = False
        Me.PanelBeneficios.Size = New System.Drawing.Size(740, 132)
        Me.PanelBeneficios.SubTitle = ""
        Me.PanelBeneficios.TabIndex = 94
        Me.PanelBeneficios.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelBeneficios.Title = "BENEFICIOS DE UTILIZAR ESTA TABIQUERÍA EN SU PROYECTO"
        'Ben_Ecologico
        Me.Ben_Ecologico.AltoTooltip = 200
        Me.Ben_Ecologico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Ecologico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Ecologico.Html = "beneficios_incendios"
        Me.Ben_Ecologico.Imagen = CType(resources.GetObject("Ben_Ecologico.Imagen"), System.Drawing.Image)
        Me.Ben_Ecologico.Location = New System.Drawing.Point(252, 28)
        Me.Ben_Ecologico.Name = "Ben_Ecologico"
        Me.Ben_Ecologico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Ecologico.TabIndex = 6
        Me.Ben_Ecologico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.Ben_Ecologico.Title = "RESISTENCIA A INCENDIOS"
        'Ben_ResistenciaHeladas
        Me.Ben_ResistenciaHeladas.AltoTooltip = 300
        Me.Ben_ResistenciaHeladas.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_ResistenciaHeladas.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_ResistenciaHeladas.Html = "beneficios_sostenibilidad"
        Me.Ben_ResistenciaHeladas.Imagen = CType(resources.GetObject("Ben_ResistenciaHeladas.Imagen"), System.Drawing.Image)
        Me.Ben_ResistenciaHeladas.Location = New System.Drawing.Point(10, 28)
        Me.Ben_ResistenciaHeladas.Name = "Ben_ResistenciaHeladas"
        Me.Ben_ResistenciaHeladas.Size = New System.Drawing.Size(115, 98)
        Me.Ben_ResistenciaHeladas.TabIndex = 3
        Me.Ben_ResistenciaHeladas.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.Ben_ResistenciaHeladas.Title = "SOSTENIBILIDAD Y DURABILIDAD"
        'Ben_resistenciaFuego
        Me.Ben_resistenciaFuego.AltoTooltip = 300
        Me.Ben_resistenciaFuego.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_resistenciaFuego.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_resistenciaFuego.Html = "beneficios_resistencia"
        Me.Ben_resistenciaFuego.Imagen = CType(resources.GetObject("Ben_resistenciaFuego.Imagen"), System.Drawing.Image)
        Me.Ben_resistenciaFuego.Location = New System.Drawing.Point(494, 28)
        Me.Ben_resistenciaFuego.Name = "Ben_resistenciaFuego"
        Me.Ben_resistenciaFuego.Size = New System.Drawing.Size(115, 98)
        Me.Ben_resistenciaFuego.TabIndex = 4
        Me.Ben_resistenciaFuego.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.Ben_resistenciaFuego.Title = "RESISTENCIA A IMPACTOS"
        'Ben_Termico
        Me.Ben_Termico.AltoTooltip = 200
        Me.Ben_Termico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Termico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Termico.Html = "beneficios_inercia_termica"
        Me.Ben_Termico.Imagen = CType(resources.GetObject("Ben_Termico.Imagen"), System.Drawing.Image)
        Me.Ben_Termico.Location = New System.Drawing.Point(373, 28)
        Me.Ben_Termico.Name = "Ben_Termico"
        Me.Ben_Termico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Termico.TabIndex = 2
        Me.Ben_Termico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.Ben_Termico.Title = "INERCIA TÉRMICA"
        'Bnf_Estanqueidad
        Me.Bnf_Estanqueidad.AltoTooltip = 300
        Me.Bnf_Estanqueidad.BackColor = System.Drawing.Color.Gainsboro
        Me.Bnf_Estanqueidad.Cursor = System.Windows.Forms.Cursors.Help
        Me.Bnf_Estanqueidad.Html = "beneficios_acustico"
        Me.Bnf_Estanqueidad.Imagen = CType(resources.GetObject("Bnf_Estanqueidad.Imagen"), System.Drawing.Image)
        Me.Bnf_Estanqueidad.Location = New System.Drawing.Point(131, 28)
        Me.Bnf_Estanqueidad.Name = "Bnf_Estanqueidad"
        Me.Bnf_Estanqueidad.Size = New System.Drawing.Size(115, 98)
        Me.Bnf_Estanqueidad.TabIndex = 1
        Me.Bnf_Estanqueidad.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.Bnf_Estanqueidad.Title = "AISLAMIENTO ACÚSTICO"
        'PimItemBeneficio5
        Me.PimItemBeneficio5.AltoTooltip = 650
        Me.PimItemBeneficio5.BackColor = System.Drawing.Color.Gainsboro
        Me.PimItemBeneficio5.Cursor = System.Windows.Forms.Cursors.Help
        Me.PimItemBeneficio5.Html = "beneficios_silensis"
        Me.PimItemBeneficio5.Imagen = CType(resources.GetObject("PimItemBeneficio5.Imagen"), System.Drawing.Image)
        Me.PimItemBeneficio5.Location = New System.Drawing.Point(615, 28)
        Me.PimItemBeneficio5.Name = "PimItemBeneficio5"
        Me.PimItemBeneficio5.Size = New System.Drawing.Size(115, 98)
        Me.PimItemBeneficio5.TabIndex = 5
        Me.PimItemBeneficio5.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        Me.PimItemBeneficio5.Title = "PAREDES SILENSIS-CERAPY"
        'PanelFamilia
        Me.PanelFamilia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelFamilia.Location = New System.Drawing.Point(13, 1137)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(740, 83)
        Me.PanelFamilia.TabIndex = 96
        Me.PanelFamilia.tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        'PimGrupo1
        Me.PimGrupo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PimGrupo1.Checked = False
        Me.PimGrupo1.Collapsable = False
        Me.PimGrupo1.Collapsed = False
        Me.PimGrupo1.Controls.Add(Me.CrearNuevo)
        Me.PimGrupo1.Controls.Add(Me.SustituirAuto)
        Me.PimGrupo1.Controls.Add(Me.SustituirManual)
        Me.PimGrupo1.Icon = Nothing
        Me.PimGrupo1.Location = New System.Drawing.Point(13, 1226)
        Me.PimGrupo1.Name = "PimGrupo1"
        Me.PimGrupo1.Selectable = False
        Me.PimGrupo1.Size = New System.Drawing.Size(740, 100)
        Me.PimGrupo1.SubTitle = ""
        Me.PimGrupo1.TabIndex = 95
        Me.PimGrupo1.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PimGrupo1.Title = "APLIQUE PRILETEC EN EL PROYECTO"
        'CrearNuevo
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
        Me.CrearNuevo.Title = "CREAR NUEVO TABIQUE"
        'SustituirAuto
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
        'SustituirManual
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
        'Panel1
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Btn_VerTipos)
        Me.Panel1.Controls.Add(Me.Leyenda)
        Me.Panel1.Controls.Add(Me.PanelCumpleCaracteristicas)
        Me.Panel1.Controls.Add(Me.TextoSin)
        Me.Panel1.Controls.Add(Me.Imagen)
        Me.Panel1.Location = New System.Drawing.Point(120, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 301)
        Me.Panel1.TabIndex = 0
        'Btn_VerTipos
        Me.Btn_VerTipos.Cursor = System.Windows.Forms.Cursors.Help
        Me.Btn_VerTipos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn_VerTipos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Btn_VerTipos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Btn_VerTipos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_VerTipos.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_VerTipos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Btn_VerTipos.Location = New System.Drawing.Point(255, 62)
        Me.Btn_VerTipos.Name = "Btn_VerTipos"
        Me.Btn_VerTipos.Size = New System.Drawing.Size(130, 24)
        Me.Btn_VerTipos.TabIndex = 104
        Me.Btn_VerTipos.Text = "VER TIPOS"
        Me.Btn_VerTipos.UseVisualStyleBackColor = True
        'Leyenda
        Me.Leyenda.Cursor = System.Windows.Forms.Cursors.Help
        Me.Leyenda.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Leyenda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Leyenda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Leyenda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Leyenda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Leyenda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Leyenda.Location = New System.Drawing.Point(662, 262)
        Me.Leyenda.Name = "Leyenda"
        Me.Leyenda.Size = New System.Drawing.Size(89, 24)
        Me.Leyenda.TabIndex = 102
        Me.Leyenda.Text = "Leyenda"
        Me.Leyenda.UseVisualStyleBackColor = True
        'PanelCumpleCaracteristicas
        Me.PanelCumpleCaracteristicas.AutoSize = True
        Me.PanelCumpleCaracteristicas.Checked = True
        Me.PanelCumpleCaracteristicas.Collapsable = False
        Me.PanelCumpleCaracteristicas.Collapsed = False
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.InfoButton_TipoPared)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_TipoEdificio)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_TipoEdificio)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.Panelhojas)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Numero_Hojas)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Composicion)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_TipoPared)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Numero_Hojas)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_TipoPared)
        Me.PanelCumpleCaracteristicas.Icon = Nothing
        Me.PanelCumpleCaracteristicas.Location = New System.Drawing.Point(12, 91)
        Me.PanelCumpleCaracteristicas.Name = "PanelCumpleCaracteristicas"
        Me.PanelCumpleCaracteristicas.Selectable = False
        Me.PanelCumpleCaracteristicas.Size = New System.Drawing.Size(373, 204)
        Me.PanelCumpleCaracteristicas.SubTitle = ""
        Me.PanelCumpleCaracteristicas.TabIndex = 100
        Me.PanelCumpleCaracteristicas.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCaracteristicas.Title = "BUSCAR TABIQUES DEL TIPO:"
        'InfoButton_TipoPared
        Me.InfoButton_TipoPared.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoPared.FlatAppearance.BorderSize = 0
        Me.InfoButton_TipoPared.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoPared.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoPared.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_TipoPared.Image = CType(resources.GetObject("InfoButton_TipoPared.Image"), System.Drawing.Image)
        Me.InfoButton_TipoPared.Location = New System.Drawing.Point(348, 57)
        Me.InfoButton_TipoPared.Name = "InfoButton_TipoPared"
        Me.InfoButton_TipoPared.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_TipoPared.TabIndex = 221
        Me.InfoButton_TipoPared.UseVisualStyleBackColor = False
        'H_TipoEdificio
        Me.H_TipoEdificio.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_TipoEdificio.AutoSize = True
        Me.H_TipoEdificio.BackColor = System.Drawing.Color.Transparent
        Me.H_TipoEdificio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_TipoEdificio.FlatAppearance.BorderSize = 0
        Me.H_TipoEdificio.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_TipoEdificio.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_TipoEdificio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_TipoEdificio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_TipoEdificio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_TipoEdificio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_TipoEdificio.Image = CType(resources.GetObject("H_TipoEdificio.Image"), System.Drawing.Image)
        Me.H_TipoEdificio.Location = New System.Drawing.Point(7, 25)
        Me.H_TipoEdificio.Margin = New System.Windows.Forms.Padding(0)
        Me.H_TipoEdificio.Name = "H_TipoEdificio"
        Me.H_TipoEdificio.Size = New System.Drawing.Size(121, 25)
        Me.H_TipoEdificio.Small = True
        Me.H_TipoEdificio.TabIndex = 110
        Me.H_TipoEdificio.Text = "Tipo de edificio:"
        Me.H_TipoEdificio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_TipoEdificio.UseVisualStyleBackColor = False
        'C_TipoEdificio
        Me.C_TipoEdificio.DisplayMember = "1"
        Me.C_TipoEdificio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_TipoEdificio.Location = New System.Drawing.Point(134, 27)
        Me.C_TipoEdificio.Name = "C_TipoEdificio"
        Me.C_TipoEdificio.Size = New System.Drawing.Size(208, 23)
        Me.C_TipoEdificio.TabIndex = 109
        Me.C_TipoEdificio.ValueMember = "0"
        'Panelhojas
        Me.Panelhojas.Controls.Add(Me.C_Hoja1)
        Me.Panelhojas.Controls.Add(Me.C_Hoja2)
        Me.Panelhojas.Controls.Add(Me.Label9)
        Me.Panelhojas.Controls.Add(Me.Label19)
        Me.Panelhojas.Controls.Add(Me.Label11)
        Me.Panelhojas.Controls.Add(Me.C_Hoja3)
        Me.Panelhojas.Location = New System.Drawing.Point(121, 113)
        Me.Panelhojas.Name = "Panelhojas"
        Me.Panelhojas.Size = New System.Drawing.Size(249, 88)
        Me.Panelhojas.TabIndex = 108
        'C_Hoja1
        Me.C_Hoja1.DisplayMember = "1"
        Me.C_Hoja1.DropDownWidth = 204
        Me.C_Hoja1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Hoja1.Location = New System.Drawing.Point(56, 3)
        Me.C_Hoja1.Name = "C_Hoja1"
        Me.C_Hoja1.Size = New System.Drawing.Size(188, 23)
        Me.C_Hoja1.TabIndex = 93
        Me.C_Hoja1.ValueMember = "0"
        'C_Hoja2
        Me.C_Hoja2.DisplayMember = "1"
        Me.C_Hoja2.DropDownWidth = 204
        Me.C_Hoja2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Hoja2.FormattingEnabled = True
        Me.C_Hoja2.Location = New System.Drawing.Point(56, 32)
        Me.C_Hoja2.Name = "C_Hoja2"
        Me.C_Hoja2.Size = New System.Drawing.Size(188, 23)
        Me.C_Hoja2.TabIndex = 95
        Me.C_Hoja2.ValueMember = "0"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 104
        Me.Label9.Text = "Hoja 1:"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 66)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 13)
        Me.Label19.TabIndex = 107
        Me.Label19.Text = "Hoja 3:"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "Hoja 2:"
        'C_Hoja3
        Me.C_Hoja3.DisplayMember = "1"
        Me.C_Hoja3.DropDownWidth = 204
        Me.C_Hoja3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Hoja3.FormattingEnabled = True
        Me.C_Hoja3.Location = New System.Drawing.Point(56, 61)
        Me.C_Hoja3.Name = "C_Hoja3"
        Me.C_Hoja3.Size = New System.Drawing.Size(188, 23)
        Me.C_Hoja3.TabIndex = 106
        Me.C_Hoja3.ValueMember = "0"
        'H_Numero_Hojas
        Me.H_Numero_Hojas.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Numero_Hojas.AutoSize = True
        Me.H_Numero_Hojas.BackColor = System.Drawing.Color.Transparent
        Me.H_Numero_Hojas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Numero_Hojas.FlatAppearance.BorderSize = 0
        Me.H_Numero_Hojas.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Numero_Hojas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Numero_Hojas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Numero_Hojas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Numero_Hojas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Numero_Hojas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Numero_Hojas.Image = CType(resources.GetObject("H_Numero_Hojas.Image"), System.Drawing.Image)
        Me.H_Numero_Hojas.Location = New System.Drawing.Point(7, 83)
        Me.H_Numero_Hojas.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Numero_Hojas.Name = "H_Numero_Hojas"
        Me.H_Numero_Hojas.Size = New System.Drawing.Size(101, 25)
        Me.H_Numero_Hojas.Small = True
        Me.H_Numero_Hojas.TabIndex = 101
        Me.H_Numero_Hojas.Text = "Nº de hojas:"
        Me.H_Numero_Hojas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Numero_Hojas.UseVisualStyleBackColor = False
        'H_Composicion
        Me.H_Composicion.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Composicion.AutoSize = True
        Me.H_Composicion.BackColor = System.Drawing.Color.Transparent
        Me.H_Composicion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Composicion.FlatAppearance.BorderSize = 0
        Me.H_Composicion.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Composicion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Composicion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Composicion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Composicion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Composicion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Composicion.Image = CType(resources.GetObject("H_Composicion.Image"), System.Drawing.Image)
        Me.H_Composicion.Location = New System.Drawing.Point(7, 116)
        Me.H_Composicion.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Composicion.Name = "H_Composicion"
        Me.H_Composicion.Size = New System.Drawing.Size(111, 25)
        Me.H_Composicion.Small = True
        Me.H_Composicion.TabIndex = 103
        Me.H_Composicion.Text = "Composición:"
        Me.H_Composicion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Composicion.UseVisualStyleBackColor = False
        'H_TipoPared
        Me.H_TipoPared.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_TipoPared.AutoSize = True
        Me.H_TipoPared.BackColor = System.Drawing.Color.Transparent
        Me.H_TipoPared.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_TipoPared.FlatAppearance.BorderSize = 0
        Me.H_TipoPared.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_TipoPared.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_TipoPared.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_TipoPared.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_TipoPared.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_TipoPared.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_TipoPared.Image = CType(resources.GetObject("H_TipoPared.Image"), System.Drawing.Image)
        Me.H_TipoPared.Location = New System.Drawing.Point(7, 54)
        Me.H_TipoPared.Margin = New System.Windows.Forms.Padding(0)
        Me.H_TipoPared.Name = "H_TipoPared"
        Me.H_TipoPared.Size = New System.Drawing.Size(96, 25)
        Me.H_TipoPared.Small = True
        Me.H_TipoPared.TabIndex = 100
        Me.H_TipoPared.Text = "Tipo pared:"
        Me.H_TipoPared.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_TipoPared.UseVisualStyleBackColor = False
        'C_Numero_Hojas
        Me.C_Numero_Hojas.DisplayMember = "1"
        Me.C_Numero_Hojas.DropDownWidth = 204
        Me.C_Numero_Hojas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Numero_Hojas.Location = New System.Drawing.Point(134, 85)
        Me.C_Numero_Hojas.Name = "C_Numero_Hojas"
        Me.C_Numero_Hojas.Size = New System.Drawing.Size(208, 23)
        Me.C_Numero_Hojas.TabIndex = 89
        Me.C_Numero_Hojas.ValueMember = "0"
        'C_TipoPared
        Me.C_TipoPared.DisplayMember = "1"
        Me.C_TipoPared.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_TipoPared.Location = New System.Drawing.Point(134, 56)
        Me.C_TipoPared.Name = "C_TipoPared"
        Me.C_TipoPared.Size = New System.Drawing.Size(208, 23)
        Me.C_TipoPared.TabIndex = 87
        Me.C_TipoPared.ValueMember = "0"
        'TextoSin
        Me.TextoSin.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoSin.Location = New System.Drawing.Point(391, 10)
        Me.TextoSin.Name = "TextoSin"
        Me.TextoSin.Size = New System.Drawing.Size(365, 282)
        Me.TextoSin.TabIndex = 103
        Me.TextoSin.Text = "No disponible"
        Me.TextoSin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Imagen
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(388, 8)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(373, 288)
        Me.Imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Imagen.TabIndex = 99
        Me.Imagen.TabStop = False
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(37, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 15)
        Me.Label15.TabIndex = 86
        Me.Label15.Text = "Tipo:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(21, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 15)
        Me.Label6.TabIndex = 96
        Me.Label6.Text = "Espesor:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Acabado:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(21, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Forjado:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "Soporte:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(20, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.TabIndex = 92
        Me.Label4.Text = "Cámara:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'BtnAtras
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
        'BtnAceptar
        Me.BtnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAceptar.BackColor = System.Drawing.Color.White
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnAceptar.Location = New System.Drawing.Point(787, 867)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(89, 30)
        Me.BtnAceptar.TabIndex = 73
        Me.BtnAceptar.Title = "Cerrar"
        'Logo
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(9, 34)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(226, 70)
        Me.Logo.TabIndex = 74
        Me.Logo.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Tabiqueria
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(17, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(115, 15)
        Me.Label20.TabIndex = 224
        Me.Label20.Text = "Propagación interior"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Hys_Tabiqueria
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
        Me.Name = "Hys_Tabiqueria"
        Me.Text = "Hys_Tabiqueria"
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
        Me.PimCteHE.ResumeLayout(False)
        Me.PimCteHE.PerformLayout()
        Me.CteHE.ResumeLayout(False)
        Me.CteHE.PerformLayout()
        Me.PimCteSI.ResumeLayout(False)
        Me.PimCteSI.PerformLayout()
        Me.CteSI1.ResumeLayout(False)
        Me.CteSI1.PerformLayout()
        Me.CteSI_incendio.ResumeLayout(False)
        Me.CteSI_incendio.PerformLayout()
        Me.CteSI_pared.ResumeLayout(False)
        Me.CteSI_pared.PerformLayout()
        Me.PimCteHR.ResumeLayout(False)
        Me.PimCteHR.PerformLayout()
        Me.CteHR.ResumeLayout(False)
        Me.CteHR.PerformLayout()
        Me.PimCteSE.ResumeLayout(False)
        Me.PimCteSE.PerformLayout()
        Me.CteSE.ResumeLayout(False)
        Me.CteSE.PerformLayout()
        Me.PanelCumpleUsuario.ResumeLayout(False)
        Me.PanelCumpleUsuario.PerformLayout()
        Me.PanelListado.ResumeLayout(False)
        Me.PanelListado.PerformLayout()
        Me.PanelBeneficios.ResumeLayout(False)
        Me.PanelBeneficios.PerformLayout()
        Me.PimGrupo1.ResumeLayout(False)
        Me.PimGrupo1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelCumpleCaracteristicas.ResumeLayout(False)
        Me.PanelCumpleCaracteristicas.PerformLayout()
        Me.Panelhojas.ResumeLayout(False)
        Me.Panelhojas.PerformLayout()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
