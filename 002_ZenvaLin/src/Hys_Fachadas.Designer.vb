Partial Class Hys_Fachadas
    Inherits InterfaceControls.MyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Fachadas))
        Me.BarraEstado1 = New InterfaceControls.BarraEstado()
        Me.BandaSuperior1 = New InterfaceControls.BandaSuperior()
        Me.PanelOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelCumpleCTE = New BIMControlesPriletec.PIMGrupo()
        Me.PimCteHE = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHe = New System.Windows.Forms.Button()
        Me.CteHE = New BIMControlesPriletec.PIMPanelCTE()
        Me.BtnZonaClimatica = New System.Windows.Forms.Button()
        Me.InfoButton_ValorHE = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cteHE_ValorHE = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HE_Zona = New System.Windows.Forms.ComboBox()
        Me.PimCteSE = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSe = New System.Windows.Forms.Button()
        Me.CteSE = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_CondicionEstructural = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SE_Condicion_Estructural = New System.Windows.Forms.ComboBox()
        Me.PimCteHR = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHr = New System.Windows.Forms.Button()
        Me.CteHR = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_ValorHR = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cteHR_ValorHR = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cteHR_ExigenciaHR = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.InfoButton_ZonaRuido = New System.Windows.Forms.Button()
        Me.InfoButton_Indice_Ruido = New System.Windows.Forms.Button()
        Me.HR_Zona_Ruido = New System.Windows.Forms.ComboBox()
        Me.HR_Indice_Ruido = New System.Windows.Forms.ComboBox()
        Me.HR_Tipo_Edificio = New System.Windows.Forms.ComboBox()
        Me.HR_Uso = New System.Windows.Forms.ComboBox()
        Me.PimCteSI = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSi = New System.Windows.Forms.Button()
        Me.CteSI = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_AlturaEvacuacion = New System.Windows.Forms.Button()
        Me.InfoButton_UsoSector = New System.Windows.Forms.Button()
        Me.InfoButton_FachadaSustentante = New System.Windows.Forms.Button()
        Me.InfoButton_PropagacionExterior = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cteSI_ValorEI = New System.Windows.Forms.Label()
        Me.H_FachadaSustentante = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Propagacion = New BIMControlesPriletec.PIMCheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cteSI_ValorR = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SI_Altura_Evacuacion = New System.Windows.Forms.ComboBox()
        Me.SI_Situacion_Recinto = New System.Windows.Forms.ComboBox()
        Me.SI_Uso_Edificio = New System.Windows.Forms.ComboBox()
        Me.PimCteHS = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHs = New System.Windows.Forms.Button()
        Me.CteHS = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_ZonaEolica = New System.Windows.Forms.Button()
        Me.InfoButton_ZonaPluviometrica = New System.Windows.Forms.Button()
        Me.InfoButtonValorHS = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cteHS_ValorHS = New System.Windows.Forms.Label()
        Me.InfoButton_EntornoEdificio = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.HS_Altura_Evacuacion = New System.Windows.Forms.ComboBox()
        Me.HS_Zona_Pluviometrica = New System.Windows.Forms.ComboBox()
        Me.HS_Zona_Eolica = New System.Windows.Forms.ComboBox()
        Me.HS_Entorno_Edificio = New System.Windows.Forms.ComboBox()
        Me.PanelCumpleUsuario = New BIMControlesPriletec.PIMGrupo()
        Me.PanelFiltros = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelListado = New BIMControlesPriletec.PIMGrupo()
        Me.ButtonLeyendaFamilias = New System.Windows.Forms.Button()
        Me.PimListaFamilias = New BIMControlesPriletec.PIMListaFamilias()
        Me.PanelBeneficios = New BIMControlesPriletec.PIMGrupo()
        Me.Ben_Ecologico = New BIMControlesPriletec.PIMItemBeneficio()
        Me.PimItemBeneficio5 = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_ResistenciaHeladas = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_resistenciaFuego = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_Termico = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Bnf_Estanqueidad = New BIMControlesPriletec.PIMItemBeneficio()
        Me.PanelFamilia = New BIMControlesPriletec.PIMFamilies()
        Me.PimGrupo1 = New BIMControlesPriletec.PIMGrupo()
        Me.CrearNuevo = New BIMControlesPriletec.PIMButtonAction()
        Me.SustituirAuto = New BIMControlesPriletec.PIMButtonAction()
        Me.SustituirManual = New BIMControlesPriletec.PIMButtonAction()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Btn_VerTipos = New System.Windows.Forms.Button()
        Me.Leyenda = New System.Windows.Forms.Button()
        Me.PanelCumpleCaracteristicas = New BIMControlesPriletec.PIMGrupo()
        Me.C_PosicionCamara = New System.Windows.Forms.ComboBox()
        Me.H_PosicionCamara = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Acabado = New BIMControlesPriletec.PIMCheckBox()
        Me.H_HojaSecundaria = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Camara = New BIMControlesPriletec.PIMCheckBox()
        Me.H_HojaPrincipal = New BIMControlesPriletec.PIMCheckBox()
        Me.H_NumeroHojas = New BIMControlesPriletec.PIMCheckBox()
        Me.C_Acabado = New System.Windows.Forms.ComboBox()
        Me.C_HojaSecundaria = New System.Windows.Forms.ComboBox()
        Me.C_Camara = New System.Windows.Forms.ComboBox()
        Me.C_HojaPrincipal = New System.Windows.Forms.ComboBox()
        Me.C_NumeroHojas = New System.Windows.Forms.ComboBox()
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
        Me.PimCteHE.SuspendLayout()
        Me.CteHE.SuspendLayout()
        Me.PimCteSE.SuspendLayout()
        Me.CteSE.SuspendLayout()
        Me.PimCteHR.SuspendLayout()
        Me.CteHR.SuspendLayout()
        Me.PimCteSI.SuspendLayout()
        Me.CteSI.SuspendLayout()
        Me.PimCteHS.SuspendLayout()
        Me.CteHS.SuspendLayout()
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
        Me.BarraSupForm.Titulo = "SOLUCIONES CONSTRUCTIVAS PARA FACHADAS DE PRILETEC"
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
        Me.BandaSuperior1._ARK_Logotipo = CType(99, InterfaceControls.BandaSuperior.Logotipo)
        Me.BandaSuperior1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.BandaSuperior1.BorderWidth = 1
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.White
        Me.BandaSuperior1.Curvature = 0
        Me.BandaSuperior1.CurveMode = InterfaceControls.BandaSuperior.CornerCurveMode.All
        Me.BandaSuperior1.Descripcion = "Soluciones constructivas para fachadas"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = CType(4, InterfaceControls.BandaSuperior.LinearGradientMode)
        Me.BandaSuperior1.ImagenesCentrales = Nothing
        Me.BandaSuperior1.ImagenLateral = Nothing
        Me.BandaSuperior1.ImagenLateralOn = Nothing
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = CType(1, InterfaceControls.BandaSuperior.Orientado)
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(120, 904)
        Me.BandaSuperior1.TabIndex = 71
        Me.BandaSuperior1.Titulo = "FACHADAS DE PRILETEC"
        '
        'PanelOpciones
        '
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
        Me.PanelOpciones.Location = New System.Drawing.Point(120, 330)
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
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHE)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSE)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHR)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSI)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHS)
        Me.PanelCumpleCTE.Icon = Nothing
        Me.PanelCumpleCTE.Location = New System.Drawing.Point(13, 3)
        Me.PanelCumpleCTE.Name = "PanelCumpleCTE"
        Me.PanelCumpleCTE.Selectable = False
        Me.PanelCumpleCTE.Size = New System.Drawing.Size(740, 435)
        Me.PanelCumpleCTE.SubTitle = ""
        Me.PanelCumpleCTE.TabIndex = 1
        Me.PanelCumpleCTE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCTE.Title = "BUSCAR FACHADAS PARA EL PREDIMENSIONADO SEGÚN CTE:"
        '
        'PimCteHE
        '
        Me.PimCteHE.Checked = False
        Me.PimCteHE.Collapsable = False
        Me.PimCteHE.Collapsed = False
        Me.PimCteHE.Controls.Add(Me.BtnCteHe)
        Me.PimCteHE.Controls.Add(Me.CteHE)
        Me.PimCteHE.Icon = Nothing
        Me.PimCteHE.Location = New System.Drawing.Point(368, 26)
        Me.PimCteHE.Name = "PimCteHE"
        Me.PimCteHE.Selectable = True
        Me.PimCteHE.Size = New System.Drawing.Size(363, 98)
        Me.PimCteHE.SubTitle = ""
        Me.PimCteHE.TabIndex = 4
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
        Me.BtnCteHe.Location = New System.Drawing.Point(325, 2)
        Me.BtnCteHe.Name = "BtnCteHe"
        Me.BtnCteHe.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHe.TabIndex = 108
        Me.BtnCteHe.Text = "VER"
        Me.BtnCteHe.UseVisualStyleBackColor = False
        '
        'CteHE
        '
        Me.CteHE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteHE.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HE
        Me.CteHE.Controls.Add(Me.BtnZonaClimatica)
        Me.CteHE.Controls.Add(Me.InfoButton_ValorHE)
        Me.CteHE.Controls.Add(Me.Label20)
        Me.CteHE.Controls.Add(Me.cteHE_ValorHE)
        Me.CteHE.Controls.Add(Me.Label10)
        Me.CteHE.Controls.Add(Me.HE_Zona)
        Me.CteHE.ControlValor = Me.cteHE_ValorHE
        Me.CteHE.Location = New System.Drawing.Point(6, 25)
        Me.CteHE.Name = "CteHE"
        Me.CteHE.NombreValor = "U (w/m2K)"
        Me.CteHE.Operador = "<="
        Me.CteHE.Size = New System.Drawing.Size(353, 69)
        Me.CteHE.TabIndex = 3
        Me.CteHE.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.CteHE.Value = Nothing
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
        Me.BtnZonaClimatica.Location = New System.Drawing.Point(327, 7)
        Me.BtnZonaClimatica.Name = "BtnZonaClimatica"
        Me.BtnZonaClimatica.Size = New System.Drawing.Size(23, 24)
        Me.BtnZonaClimatica.TabIndex = 150
        Me.BtnZonaClimatica.Text = "i"
        Me.BtnZonaClimatica.UseVisualStyleBackColor = True
        '
        'InfoButton_ValorHE
        '
        Me.InfoButton_ValorHE.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatAppearance.BorderSize = 0
        Me.InfoButton_ValorHE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ValorHE.Image = CType(resources.GetObject("InfoButton_ValorHE.Image"), System.Drawing.Image)
        Me.InfoButton_ValorHE.Location = New System.Drawing.Point(327, 39)
        Me.InfoButton_ValorHE.Name = "InfoButton_ValorHE"
        Me.InfoButton_ValorHE.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHE.TabIndex = 149
        Me.InfoButton_ValorHE.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(72, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 15)
        Me.Label20.TabIndex = 117
        Me.Label20.Text = "Zona climática:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHE_ValorHE
        '
        Me.cteHE_ValorHE.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHE_ValorHE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHE_ValorHE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHE_ValorHE.ForeColor = System.Drawing.Color.Black
        Me.cteHE_ValorHE.Location = New System.Drawing.Point(168, 38)
        Me.cteHE_ValorHE.Name = "cteHE_ValorHE"
        Me.cteHE_ValorHE.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHE_ValorHE.Size = New System.Drawing.Size(153, 23)
        Me.cteHE_ValorHE.TabIndex = 116
        Me.cteHE_ValorHE.Tag = "U (W/m²K) ≤ %VALOR%"
        Me.cteHE_ValorHE.Text = "-"
        Me.cteHE_ValorHE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(108, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 15)
        Me.Label10.TabIndex = 115
        Me.Label10.Text = "Valor HE:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HE_Zona
        '
        Me.HE_Zona.DisplayMember = "1"
        Me.HE_Zona.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HE_Zona.Location = New System.Drawing.Point(168, 9)
        Me.HE_Zona.Name = "HE_Zona"
        Me.HE_Zona.Size = New System.Drawing.Size(153, 23)
        Me.HE_Zona.TabIndex = 86
        Me.HE_Zona.Tag = "ZONA"
        Me.HE_Zona.ValueMember = "0"
        '
        'PimCteSE
        '
        Me.PimCteSE.Checked = False
        Me.PimCteSE.Collapsable = False
        Me.PimCteSE.Collapsed = False
        Me.PimCteSE.Controls.Add(Me.BtnCteSe)
        Me.PimCteSE.Controls.Add(Me.CteSE)
        Me.PimCteSE.Icon = Nothing
        Me.PimCteSE.Location = New System.Drawing.Point(368, 130)
        Me.PimCteSE.Name = "PimCteSE"
        Me.PimCteSE.Selectable = True
        Me.PimCteSE.Size = New System.Drawing.Size(363, 75)
        Me.PimCteSE.SubTitle = ""
        Me.PimCteSE.TabIndex = 7
        Me.PimCteSE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteSE.Title = "CTE-SE"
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
        Me.BtnCteSe.Location = New System.Drawing.Point(325, 2)
        Me.BtnCteSe.Name = "BtnCteSe"
        Me.BtnCteSe.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSe.TabIndex = 109
        Me.BtnCteSe.Text = "VER"
        Me.BtnCteSe.UseVisualStyleBackColor = False
        '
        'CteSE
        '
        Me.CteSE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteSE.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SE
        Me.CteSE.Controls.Add(Me.InfoButton_CondicionEstructural)
        Me.CteSE.Controls.Add(Me.Label21)
        Me.CteSE.Controls.Add(Me.SE_Condicion_Estructural)
        Me.CteSE.ControlValor = Nothing
        Me.CteSE.Location = New System.Drawing.Point(5, 25)
        Me.CteSE.Name = "CteSE"
        Me.CteSE.NombreValor = ""
        Me.CteSE.Operador = "="
        Me.CteSE.Size = New System.Drawing.Size(355, 47)
        Me.CteSE.TabIndex = 104
        Me.CteSE.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.CteSE.Value = Nothing
        '
        'InfoButton_CondicionEstructural
        '
        Me.InfoButton_CondicionEstructural.Cursor = System.Windows.Forms.Cursors.Help
        Me.InfoButton_CondicionEstructural.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InfoButton_CondicionEstructural.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_CondicionEstructural.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_CondicionEstructural.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_CondicionEstructural.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.InfoButton_CondicionEstructural.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoButton_CondicionEstructural.Location = New System.Drawing.Point(328, 13)
        Me.InfoButton_CondicionEstructural.Name = "InfoButton_CondicionEstructural"
        Me.InfoButton_CondicionEstructural.Size = New System.Drawing.Size(23, 24)
        Me.InfoButton_CondicionEstructural.TabIndex = 151
        Me.InfoButton_CondicionEstructural.Text = "i"
        Me.InfoButton_CondicionEstructural.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(39, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(124, 15)
        Me.Label21.TabIndex = 150
        Me.Label21.Text = "Condición estructural:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Condicion_Estructural
        '
        Me.SE_Condicion_Estructural.DisplayMember = "1"
        Me.SE_Condicion_Estructural.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Condicion_Estructural.Location = New System.Drawing.Point(169, 14)
        Me.SE_Condicion_Estructural.Name = "SE_Condicion_Estructural"
        Me.SE_Condicion_Estructural.Size = New System.Drawing.Size(153, 23)
        Me.SE_Condicion_Estructural.TabIndex = 117
        Me.SE_Condicion_Estructural.Tag = "CTE_SE"
        Me.SE_Condicion_Estructural.ValueMember = "0"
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
        Me.PimCteHR.Size = New System.Drawing.Size(356, 214)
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
        Me.BtnCteHr.Location = New System.Drawing.Point(315, 2)
        Me.BtnCteHr.Name = "BtnCteHr"
        Me.BtnCteHr.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHr.TabIndex = 107
        Me.BtnCteHr.Text = "VER"
        Me.BtnCteHr.UseVisualStyleBackColor = False
        '
        'CteHR
        '
        Me.CteHR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteHR.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HR
        Me.CteHR.Controls.Add(Me.InfoButton_ValorHR)
        Me.CteHR.Controls.Add(Me.Label7)
        Me.CteHR.Controls.Add(Me.cteHR_ValorHR)
        Me.CteHR.Controls.Add(Me.Label16)
        Me.CteHR.Controls.Add(Me.Label13)
        Me.CteHR.Controls.Add(Me.Label8)
        Me.CteHR.Controls.Add(Me.Label1)
        Me.CteHR.Controls.Add(Me.cteHR_ExigenciaHR)
        Me.CteHR.Controls.Add(Me.Label19)
        Me.CteHR.Controls.Add(Me.InfoButton_ZonaRuido)
        Me.CteHR.Controls.Add(Me.InfoButton_Indice_Ruido)
        Me.CteHR.Controls.Add(Me.HR_Zona_Ruido)
        Me.CteHR.Controls.Add(Me.HR_Indice_Ruido)
        Me.CteHR.Controls.Add(Me.HR_Tipo_Edificio)
        Me.CteHR.Controls.Add(Me.HR_Uso)
        Me.CteHR.ControlValor = Me.cteHR_ExigenciaHR
        Me.CteHR.Location = New System.Drawing.Point(4, 25)
        Me.CteHR.Name = "CteHR"
        Me.CteHR.NombreValor = "HR-D2m,nT,Atr (dBA)"
        Me.CteHR.Operador = "="
        Me.CteHR.Size = New System.Drawing.Size(348, 185)
        Me.CteHR.TabIndex = 8
        Me.CteHR.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.CteHR.Value = Nothing
        '
        'InfoButton_ValorHR
        '
        Me.InfoButton_ValorHR.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHR.FlatAppearance.BorderSize = 0
        Me.InfoButton_ValorHR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ValorHR.Image = CType(resources.GetObject("InfoButton_ValorHR.Image"), System.Drawing.Image)
        Me.InfoButton_ValorHR.Location = New System.Drawing.Point(325, 157)
        Me.InfoButton_ValorHR.Name = "InfoButton_ValorHR"
        Me.InfoButton_ValorHR.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHR.TabIndex = 124
        Me.InfoButton_ValorHR.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(96, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 122
        Me.Label7.Text = "Valor HR:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHR_ValorHR
        '
        Me.cteHR_ValorHR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_ValorHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_ValorHR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_ValorHR.ForeColor = System.Drawing.Color.Black
        Me.cteHR_ValorHR.Location = New System.Drawing.Point(157, 155)
        Me.cteHR_ValorHR.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteHR_ValorHR.MinimumSize = New System.Drawing.Size(162, 23)
        Me.cteHR_ValorHR.Name = "cteHR_ValorHR"
        Me.cteHR_ValorHR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_ValorHR.Size = New System.Drawing.Size(162, 23)
        Me.cteHR_ValorHR.TabIndex = 123
        Me.cteHR_ValorHR.Tag = "R Atr (dBA) ≥ %VALOR%"
        Me.cteHR_ValorHR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(40, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 15)
        Me.Label16.TabIndex = 120
        Me.Label16.Text = "Zona ruido:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(81, 70)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 15)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "Uso:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(15, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 15)
        Me.Label8.TabIndex = 118
        Me.Label8.Text = "Indice ruido día:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 15)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Tipo de edificio:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHR_ExigenciaHR
        '
        Me.cteHR_ExigenciaHR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_ExigenciaHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_ExigenciaHR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_ExigenciaHR.ForeColor = System.Drawing.Color.Black
        Me.cteHR_ExigenciaHR.Location = New System.Drawing.Point(157, 125)
        Me.cteHR_ExigenciaHR.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteHR_ExigenciaHR.MinimumSize = New System.Drawing.Size(162, 23)
        Me.cteHR_ExigenciaHR.Name = "cteHR_ExigenciaHR"
        Me.cteHR_ExigenciaHR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_ExigenciaHR.Size = New System.Drawing.Size(162, 23)
        Me.cteHR_ExigenciaHR.TabIndex = 116
        Me.cteHR_ExigenciaHR.Tag = "D 2m,nT,Atr (dBA) ≥ %VALOR%"
        Me.cteHR_ExigenciaHR.Text = "-"
        Me.cteHR_ExigenciaHR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(73, 129)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 15)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "Exigencia HR:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoButton_ZonaRuido
        '
        Me.InfoButton_ZonaRuido.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ZonaRuido.FlatAppearance.BorderSize = 0
        Me.InfoButton_ZonaRuido.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ZonaRuido.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ZonaRuido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ZonaRuido.Image = CType(resources.GetObject("InfoButton_ZonaRuido.Image"), System.Drawing.Image)
        Me.InfoButton_ZonaRuido.Location = New System.Drawing.Point(323, 97)
        Me.InfoButton_ZonaRuido.Name = "InfoButton_ZonaRuido"
        Me.InfoButton_ZonaRuido.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ZonaRuido.TabIndex = 112
        Me.InfoButton_ZonaRuido.UseVisualStyleBackColor = False
        '
        'InfoButton_Indice_Ruido
        '
        Me.InfoButton_Indice_Ruido.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Indice_Ruido.FlatAppearance.BorderSize = 0
        Me.InfoButton_Indice_Ruido.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Indice_Ruido.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Indice_Ruido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_Indice_Ruido.Image = CType(resources.GetObject("InfoButton_Indice_Ruido.Image"), System.Drawing.Image)
        Me.InfoButton_Indice_Ruido.Location = New System.Drawing.Point(323, 40)
        Me.InfoButton_Indice_Ruido.Name = "InfoButton_Indice_Ruido"
        Me.InfoButton_Indice_Ruido.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_Indice_Ruido.TabIndex = 111
        Me.InfoButton_Indice_Ruido.UseVisualStyleBackColor = False
        '
        'HR_Zona_Ruido
        '
        Me.HR_Zona_Ruido.DisplayMember = "1"
        Me.HR_Zona_Ruido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HR_Zona_Ruido.Location = New System.Drawing.Point(119, 96)
        Me.HR_Zona_Ruido.Name = "HR_Zona_Ruido"
        Me.HR_Zona_Ruido.Size = New System.Drawing.Size(200, 23)
        Me.HR_Zona_Ruido.TabIndex = 110
        Me.HR_Zona_Ruido.Tag = "ZONA RUIDO"
        Me.HR_Zona_Ruido.ValueMember = "0"
        '
        'HR_Indice_Ruido
        '
        Me.HR_Indice_Ruido.DisplayMember = "1"
        Me.HR_Indice_Ruido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HR_Indice_Ruido.Location = New System.Drawing.Point(119, 38)
        Me.HR_Indice_Ruido.Name = "HR_Indice_Ruido"
        Me.HR_Indice_Ruido.Size = New System.Drawing.Size(200, 23)
        Me.HR_Indice_Ruido.TabIndex = 107
        Me.HR_Indice_Ruido.Tag = "ÍNDICE RUIDO DÍA"
        Me.HR_Indice_Ruido.ValueMember = "0"
        '
        'HR_Tipo_Edificio
        '
        Me.HR_Tipo_Edificio.DisplayMember = "1"
        Me.HR_Tipo_Edificio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HR_Tipo_Edificio.Location = New System.Drawing.Point(119, 9)
        Me.HR_Tipo_Edificio.Name = "HR_Tipo_Edificio"
        Me.HR_Tipo_Edificio.Size = New System.Drawing.Size(200, 23)
        Me.HR_Tipo_Edificio.TabIndex = 105
        Me.HR_Tipo_Edificio.Tag = "TIPO EDIFICIO"
        Me.HR_Tipo_Edificio.ValueMember = "0"
        '
        'HR_Uso
        '
        Me.HR_Uso.DisplayMember = "1"
        Me.HR_Uso.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HR_Uso.Location = New System.Drawing.Point(119, 67)
        Me.HR_Uso.Name = "HR_Uso"
        Me.HR_Uso.Size = New System.Drawing.Size(200, 23)
        Me.HR_Uso.TabIndex = 90
        Me.HR_Uso.Tag = "USO HABITACIÓN"
        Me.HR_Uso.ValueMember = "0"
        '
        'PimCteSI
        '
        Me.PimCteSI.Checked = False
        Me.PimCteSI.Collapsable = False
        Me.PimCteSI.Collapsed = False
        Me.PimCteSI.Controls.Add(Me.BtnCteSi)
        Me.PimCteSI.Controls.Add(Me.CteSI)
        Me.PimCteSI.Icon = Nothing
        Me.PimCteSI.Location = New System.Drawing.Point(368, 214)
        Me.PimCteSI.Name = "PimCteSI"
        Me.PimCteSI.Selectable = True
        Me.PimCteSI.Size = New System.Drawing.Size(363, 216)
        Me.PimCteSI.SubTitle = ""
        Me.PimCteSI.TabIndex = 5
        Me.PimCteSI.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteSI.Title = "CTE-SI"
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
        Me.BtnCteSi.Location = New System.Drawing.Point(325, 2)
        Me.BtnCteSi.Name = "BtnCteSi"
        Me.BtnCteSi.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSi.TabIndex = 110
        Me.BtnCteSi.Text = "VER"
        Me.BtnCteSi.UseVisualStyleBackColor = False
        '
        'CteSI
        '
        Me.CteSI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteSI.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SI
        Me.CteSI.Controls.Add(Me.InfoButton_AlturaEvacuacion)
        Me.CteSI.Controls.Add(Me.InfoButton_UsoSector)
        Me.CteSI.Controls.Add(Me.InfoButton_FachadaSustentante)
        Me.CteSI.Controls.Add(Me.InfoButton_PropagacionExterior)
        Me.CteSI.Controls.Add(Me.Label11)
        Me.CteSI.Controls.Add(Me.cteSI_ValorEI)
        Me.CteSI.Controls.Add(Me.H_FachadaSustentante)
        Me.CteSI.Controls.Add(Me.H_Propagacion)
        Me.CteSI.Controls.Add(Me.Label12)
        Me.CteSI.Controls.Add(Me.cteSI_ValorR)
        Me.CteSI.Controls.Add(Me.Label18)
        Me.CteSI.Controls.Add(Me.Label17)
        Me.CteSI.Controls.Add(Me.Label9)
        Me.CteSI.Controls.Add(Me.SI_Altura_Evacuacion)
        Me.CteSI.Controls.Add(Me.SI_Situacion_Recinto)
        Me.CteSI.Controls.Add(Me.SI_Uso_Edificio)
        Me.CteSI.ControlValor = Me.cteSI_ValorR
        Me.CteSI.Location = New System.Drawing.Point(5, 28)
        Me.CteSI.Name = "CteSI"
        Me.CteSI.NombreValor = "R"
        Me.CteSI.Operador = "="
        Me.CteSI.Size = New System.Drawing.Size(355, 185)
        Me.CteSI.TabIndex = 104
        Me.CteSI.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.CteSI.Value = Nothing
        '
        'InfoButton_AlturaEvacuacion
        '
        Me.InfoButton_AlturaEvacuacion.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion.FlatAppearance.BorderSize = 0
        Me.InfoButton_AlturaEvacuacion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_AlturaEvacuacion.Image = CType(resources.GetObject("InfoButton_AlturaEvacuacion.Image"), System.Drawing.Image)
        Me.InfoButton_AlturaEvacuacion.Location = New System.Drawing.Point(328, 129)
        Me.InfoButton_AlturaEvacuacion.Name = "InfoButton_AlturaEvacuacion"
        Me.InfoButton_AlturaEvacuacion.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_AlturaEvacuacion.TabIndex = 157
        Me.InfoButton_AlturaEvacuacion.UseVisualStyleBackColor = False
        '
        'InfoButton_UsoSector
        '
        Me.InfoButton_UsoSector.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector.FlatAppearance.BorderSize = 0
        Me.InfoButton_UsoSector.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_UsoSector.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_UsoSector.Image = CType(resources.GetObject("InfoButton_UsoSector.Image"), System.Drawing.Image)
        Me.InfoButton_UsoSector.Location = New System.Drawing.Point(328, 72)
        Me.InfoButton_UsoSector.Name = "InfoButton_UsoSector"
        Me.InfoButton_UsoSector.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_UsoSector.TabIndex = 156
        Me.InfoButton_UsoSector.UseVisualStyleBackColor = False
        '
        'InfoButton_FachadaSustentante
        '
        Me.InfoButton_FachadaSustentante.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_FachadaSustentante.FlatAppearance.BorderSize = 0
        Me.InfoButton_FachadaSustentante.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_FachadaSustentante.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_FachadaSustentante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_FachadaSustentante.Image = CType(resources.GetObject("InfoButton_FachadaSustentante.Image"), System.Drawing.Image)
        Me.InfoButton_FachadaSustentante.Location = New System.Drawing.Point(161, 42)
        Me.InfoButton_FachadaSustentante.Name = "InfoButton_FachadaSustentante"
        Me.InfoButton_FachadaSustentante.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_FachadaSustentante.TabIndex = 155
        Me.InfoButton_FachadaSustentante.UseVisualStyleBackColor = False
        '
        'InfoButton_PropagacionExterior
        '
        Me.InfoButton_PropagacionExterior.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatAppearance.BorderSize = 0
        Me.InfoButton_PropagacionExterior.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_PropagacionExterior.Image = CType(resources.GetObject("InfoButton_PropagacionExterior.Image"), System.Drawing.Image)
        Me.InfoButton_PropagacionExterior.Location = New System.Drawing.Point(328, 11)
        Me.InfoButton_PropagacionExterior.Name = "InfoButton_PropagacionExterior"
        Me.InfoButton_PropagacionExterior.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_PropagacionExterior.TabIndex = 154
        Me.InfoButton_PropagacionExterior.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(168, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 15)
        Me.Label11.TabIndex = 152
        Me.Label11.Text = "Valor SI:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteSI_ValorEI
        '
        Me.cteSI_ValorEI.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_ValorEI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_ValorEI.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_ValorEI.ForeColor = System.Drawing.Color.Black
        Me.cteSI_ValorEI.Location = New System.Drawing.Point(222, 6)
        Me.cteSI_ValorEI.Name = "cteSI_ValorEI"
        Me.cteSI_ValorEI.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_ValorEI.Size = New System.Drawing.Size(100, 23)
        Me.cteSI_ValorEI.TabIndex = 151
        Me.cteSI_ValorEI.Tag = "EI (min) ≥ %VALOR%"
        Me.cteSI_ValorEI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H_FachadaSustentante
        '
        Me.H_FachadaSustentante.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_FachadaSustentante.AutoSize = True
        Me.H_FachadaSustentante.BackColor = System.Drawing.Color.Transparent
        Me.H_FachadaSustentante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_FachadaSustentante.FlatAppearance.BorderSize = 0
        Me.H_FachadaSustentante.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_FachadaSustentante.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_FachadaSustentante.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_FachadaSustentante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_FachadaSustentante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_FachadaSustentante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_FachadaSustentante.Image = CType(resources.GetObject("H_FachadaSustentante.Image"), System.Drawing.Image)
        Me.H_FachadaSustentante.Location = New System.Drawing.Point(10, 39)
        Me.H_FachadaSustentante.Margin = New System.Windows.Forms.Padding(0)
        Me.H_FachadaSustentante.Name = "H_FachadaSustentante"
        Me.H_FachadaSustentante.Size = New System.Drawing.Size(148, 25)
        Me.H_FachadaSustentante.Small = True
        Me.H_FachadaSustentante.TabIndex = 153
        Me.H_FachadaSustentante.Text = "Fachada sustentante:"
        Me.H_FachadaSustentante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_FachadaSustentante.UseVisualStyleBackColor = False
        '
        'H_Propagacion
        '
        Me.H_Propagacion.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Propagacion.AutoSize = True
        Me.H_Propagacion.BackColor = System.Drawing.Color.Transparent
        Me.H_Propagacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Propagacion.FlatAppearance.BorderSize = 0
        Me.H_Propagacion.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Propagacion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Propagacion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Propagacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Propagacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Propagacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Propagacion.Image = CType(resources.GetObject("H_Propagacion.Image"), System.Drawing.Image)
        Me.H_Propagacion.Location = New System.Drawing.Point(10, 4)
        Me.H_Propagacion.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Propagacion.Name = "H_Propagacion"
        Me.H_Propagacion.Size = New System.Drawing.Size(150, 25)
        Me.H_Propagacion.Small = True
        Me.H_Propagacion.TabIndex = 150
        Me.H_Propagacion.Text = "Propagación exterior:"
        Me.H_Propagacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Propagacion.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(168, 162)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 15)
        Me.Label12.TabIndex = 147
        Me.Label12.Text = "Valor SI:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteSI_ValorR
        '
        Me.cteSI_ValorR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_ValorR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_ValorR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_ValorR.ForeColor = System.Drawing.Color.Black
        Me.cteSI_ValorR.Location = New System.Drawing.Point(222, 158)
        Me.cteSI_ValorR.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteSI_ValorR.MinimumSize = New System.Drawing.Size(100, 23)
        Me.cteSI_ValorR.Name = "cteSI_ValorR"
        Me.cteSI_ValorR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_ValorR.Size = New System.Drawing.Size(100, 23)
        Me.cteSI_ValorR.TabIndex = 146
        Me.cteSI_ValorR.Tag = "R (min) ≥ %VALOR%"
        Me.cteSI_ValorR.Text = "-"
        Me.cteSI_ValorR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(87, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 13)
        Me.Label18.TabIndex = 145
        Me.Label18.Text = "Uso del sector:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(62, 103)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 13)
        Me.Label17.TabIndex = 144
        Me.Label17.Text = "Situación del sector:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(164, 13)
        Me.Label9.TabIndex = 143
        Me.Label9.Text = "Altura de evacuación del edificio:"
        '
        'SI_Altura_Evacuacion
        '
        Me.SI_Altura_Evacuacion.DisplayMember = "1"
        Me.SI_Altura_Evacuacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Altura_Evacuacion.Location = New System.Drawing.Point(171, 128)
        Me.SI_Altura_Evacuacion.Name = "SI_Altura_Evacuacion"
        Me.SI_Altura_Evacuacion.Size = New System.Drawing.Size(151, 23)
        Me.SI_Altura_Evacuacion.TabIndex = 142
        Me.SI_Altura_Evacuacion.Tag = "ALTURA DE EVACUACIÓN"
        Me.SI_Altura_Evacuacion.ValueMember = "0"
        '
        'SI_Situacion_Recinto
        '
        Me.SI_Situacion_Recinto.DisplayMember = "1"
        Me.SI_Situacion_Recinto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Situacion_Recinto.Location = New System.Drawing.Point(171, 99)
        Me.SI_Situacion_Recinto.Name = "SI_Situacion_Recinto"
        Me.SI_Situacion_Recinto.Size = New System.Drawing.Size(151, 23)
        Me.SI_Situacion_Recinto.TabIndex = 141
        Me.SI_Situacion_Recinto.Tag = "SITUACIÓN RECINTO"
        Me.SI_Situacion_Recinto.ValueMember = "0"
        '
        'SI_Uso_Edificio
        '
        Me.SI_Uso_Edificio.DisplayMember = "1"
        Me.SI_Uso_Edificio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Uso_Edificio.Location = New System.Drawing.Point(171, 71)
        Me.SI_Uso_Edificio.Name = "SI_Uso_Edificio"
        Me.SI_Uso_Edificio.Size = New System.Drawing.Size(151, 23)
        Me.SI_Uso_Edificio.TabIndex = 140
        Me.SI_Uso_Edificio.Tag = "USO EDIFICIO"
        Me.SI_Uso_Edificio.ValueMember = "0"
        '
        'PimCteHS
        '
        Me.PimCteHS.Checked = False
        Me.PimCteHS.Collapsable = False
        Me.PimCteHS.Collapsed = False
        Me.PimCteHS.Controls.Add(Me.BtnCteHs)
        Me.PimCteHS.Controls.Add(Me.CteHS)
        Me.PimCteHS.Icon = Nothing
        Me.PimCteHS.Location = New System.Drawing.Point(6, 246)
        Me.PimCteHS.Name = "PimCteHS"
        Me.PimCteHS.Selectable = True
        Me.PimCteHS.Size = New System.Drawing.Size(356, 184)
        Me.PimCteHS.SubTitle = ""
        Me.PimCteHS.TabIndex = 6
        Me.PimCteHS.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteHS.Title = "CTE-HS"
        '
        'BtnCteHs
        '
        Me.BtnCteHs.BackColor = System.Drawing.Color.Transparent
        Me.BtnCteHs.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnCteHs.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCteHs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnCteHs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BtnCteHs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCteHs.Font = New System.Drawing.Font("Segoe UI", 7.25!, System.Drawing.FontStyle.Bold)
        Me.BtnCteHs.ForeColor = System.Drawing.Color.White
        Me.BtnCteHs.Location = New System.Drawing.Point(315, 2)
        Me.BtnCteHs.Name = "BtnCteHs"
        Me.BtnCteHs.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHs.TabIndex = 108
        Me.BtnCteHs.Text = "VER"
        Me.BtnCteHs.UseVisualStyleBackColor = False
        '
        'CteHS
        '
        Me.CteHS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteHS.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HS
        Me.CteHS.Controls.Add(Me.InfoButton_ZonaEolica)
        Me.CteHS.Controls.Add(Me.InfoButton_ZonaPluviometrica)
        Me.CteHS.Controls.Add(Me.InfoButtonValorHS)
        Me.CteHS.Controls.Add(Me.Label27)
        Me.CteHS.Controls.Add(Me.Label26)
        Me.CteHS.Controls.Add(Me.Label25)
        Me.CteHS.Controls.Add(Me.Label24)
        Me.CteHS.Controls.Add(Me.cteHS_ValorHS)
        Me.CteHS.Controls.Add(Me.InfoButton_EntornoEdificio)
        Me.CteHS.Controls.Add(Me.Label14)
        Me.CteHS.Controls.Add(Me.HS_Altura_Evacuacion)
        Me.CteHS.Controls.Add(Me.HS_Zona_Pluviometrica)
        Me.CteHS.Controls.Add(Me.HS_Zona_Eolica)
        Me.CteHS.Controls.Add(Me.HS_Entorno_Edificio)
        Me.CteHS.ControlValor = Me.cteHS_ValorHS
        Me.CteHS.Location = New System.Drawing.Point(5, 25)
        Me.CteHS.Name = "CteHS"
        Me.CteHS.NombreValor = "GI (mín y máx)"
        Me.CteHS.Operador = ">="
        Me.CteHS.Size = New System.Drawing.Size(348, 156)
        Me.CteHS.TabIndex = 104
        Me.CteHS.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.CteHS.Value = Nothing
        '
        'InfoButton_ZonaEolica
        '
        Me.InfoButton_ZonaEolica.Cursor = System.Windows.Forms.Cursors.Help
        Me.InfoButton_ZonaEolica.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InfoButton_ZonaEolica.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_ZonaEolica.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_ZonaEolica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ZonaEolica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.InfoButton_ZonaEolica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoButton_ZonaEolica.Location = New System.Drawing.Point(322, 94)
        Me.InfoButton_ZonaEolica.Name = "InfoButton_ZonaEolica"
        Me.InfoButton_ZonaEolica.Size = New System.Drawing.Size(23, 24)
        Me.InfoButton_ZonaEolica.TabIndex = 153
        Me.InfoButton_ZonaEolica.Text = "i"
        Me.InfoButton_ZonaEolica.UseVisualStyleBackColor = True
        '
        'InfoButton_ZonaPluviometrica
        '
        Me.InfoButton_ZonaPluviometrica.Cursor = System.Windows.Forms.Cursors.Help
        Me.InfoButton_ZonaPluviometrica.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InfoButton_ZonaPluviometrica.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_ZonaPluviometrica.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButton_ZonaPluviometrica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ZonaPluviometrica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.InfoButton_ZonaPluviometrica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoButton_ZonaPluviometrica.Location = New System.Drawing.Point(322, 64)
        Me.InfoButton_ZonaPluviometrica.Name = "InfoButton_ZonaPluviometrica"
        Me.InfoButton_ZonaPluviometrica.Size = New System.Drawing.Size(23, 24)
        Me.InfoButton_ZonaPluviometrica.TabIndex = 152
        Me.InfoButton_ZonaPluviometrica.Text = "i"
        Me.InfoButton_ZonaPluviometrica.UseVisualStyleBackColor = True
        '
        'InfoButtonValorHS
        '
        Me.InfoButtonValorHS.Cursor = System.Windows.Forms.Cursors.Help
        Me.InfoButtonValorHS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InfoButtonValorHS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButtonValorHS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.InfoButtonValorHS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButtonValorHS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.InfoButtonValorHS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InfoButtonValorHS.Location = New System.Drawing.Point(322, 123)
        Me.InfoButtonValorHS.Name = "InfoButtonValorHS"
        Me.InfoButtonValorHS.Size = New System.Drawing.Size(23, 24)
        Me.InfoButtonValorHS.TabIndex = 151
        Me.InfoButtonValorHS.Text = "i"
        Me.InfoButtonValorHS.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(64, 99)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 15)
        Me.Label27.TabIndex = 130
        Me.Label27.Text = "Zona eólica:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(22, 69)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(113, 15)
        Me.Label26.TabIndex = 129
        Me.Label26.Text = "Zona pluviométrica:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(22, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(113, 15)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = "Entorno del edificio:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(14, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(121, 15)
        Me.Label24.TabIndex = 127
        Me.Label24.Text = "Altura de evacuacion:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHS_ValorHS
        '
        Me.cteHS_ValorHS.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHS_ValorHS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHS_ValorHS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHS_ValorHS.ForeColor = System.Drawing.Color.Black
        Me.cteHS_ValorHS.Location = New System.Drawing.Point(143, 124)
        Me.cteHS_ValorHS.Name = "cteHS_ValorHS"
        Me.cteHS_ValorHS.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHS_ValorHS.Size = New System.Drawing.Size(175, 23)
        Me.cteHS_ValorHS.TabIndex = 126
        Me.cteHS_ValorHS.Tag = "Grado impermeabilidad ≥ %VALOR%"
        Me.cteHS_ValorHS.Text = "-"
        Me.cteHS_ValorHS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoButton_EntornoEdificio
        '
        Me.InfoButton_EntornoEdificio.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_EntornoEdificio.FlatAppearance.BorderSize = 0
        Me.InfoButton_EntornoEdificio.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_EntornoEdificio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_EntornoEdificio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_EntornoEdificio.Image = CType(resources.GetObject("InfoButton_EntornoEdificio.Image"), System.Drawing.Image)
        Me.InfoButton_EntornoEdificio.Location = New System.Drawing.Point(324, 37)
        Me.InfoButton_EntornoEdificio.Name = "InfoButton_EntornoEdificio"
        Me.InfoButton_EntornoEdificio.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_EntornoEdificio.TabIndex = 116
        Me.InfoButton_EntornoEdificio.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(81, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 15)
        Me.Label14.TabIndex = 125
        Me.Label14.Text = "Valor HS:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HS_Altura_Evacuacion
        '
        Me.HS_Altura_Evacuacion.DisplayMember = "1"
        Me.HS_Altura_Evacuacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_Altura_Evacuacion.Location = New System.Drawing.Point(143, 7)
        Me.HS_Altura_Evacuacion.Name = "HS_Altura_Evacuacion"
        Me.HS_Altura_Evacuacion.Size = New System.Drawing.Size(175, 23)
        Me.HS_Altura_Evacuacion.TabIndex = 117
        Me.HS_Altura_Evacuacion.Tag = "ALTURA DE EVACUACIÓN"
        Me.HS_Altura_Evacuacion.ValueMember = "0"
        '
        'HS_Zona_Pluviometrica
        '
        Me.HS_Zona_Pluviometrica.DisplayMember = "1"
        Me.HS_Zona_Pluviometrica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_Zona_Pluviometrica.Location = New System.Drawing.Point(143, 65)
        Me.HS_Zona_Pluviometrica.Name = "HS_Zona_Pluviometrica"
        Me.HS_Zona_Pluviometrica.Size = New System.Drawing.Size(175, 23)
        Me.HS_Zona_Pluviometrica.TabIndex = 115
        Me.HS_Zona_Pluviometrica.Tag = "ZONA PLUVIOMÉTRICA"
        Me.HS_Zona_Pluviometrica.ValueMember = "0"
        '
        'HS_Zona_Eolica
        '
        Me.HS_Zona_Eolica.DisplayMember = "1"
        Me.HS_Zona_Eolica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_Zona_Eolica.Location = New System.Drawing.Point(143, 94)
        Me.HS_Zona_Eolica.Name = "HS_Zona_Eolica"
        Me.HS_Zona_Eolica.Size = New System.Drawing.Size(175, 23)
        Me.HS_Zona_Eolica.TabIndex = 122
        Me.HS_Zona_Eolica.Tag = "ZONA EOLICA"
        Me.HS_Zona_Eolica.ValueMember = "0"
        '
        'HS_Entorno_Edificio
        '
        Me.HS_Entorno_Edificio.DisplayMember = "1"
        Me.HS_Entorno_Edificio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_Entorno_Edificio.Location = New System.Drawing.Point(143, 36)
        Me.HS_Entorno_Edificio.Name = "HS_Entorno_Edificio"
        Me.HS_Entorno_Edificio.Size = New System.Drawing.Size(175, 23)
        Me.HS_Entorno_Edificio.TabIndex = 119
        Me.HS_Entorno_Edificio.Tag = "CLASE DEL ENTORNO DEL EDIFICIO"
        Me.HS_Entorno_Edificio.ValueMember = "0"
        '
        'PanelCumpleUsuario
        '
        Me.PanelCumpleUsuario.AutoSize = True
        Me.PanelCumpleUsuario.Checked = False
        Me.PanelCumpleUsuario.Collapsable = False
        Me.PanelCumpleUsuario.Collapsed = False
        Me.PanelCumpleUsuario.Controls.Add(Me.PanelFiltros)
        Me.PanelCumpleUsuario.Icon = Nothing
        Me.PanelCumpleUsuario.Location = New System.Drawing.Point(13, 444)
        Me.PanelCumpleUsuario.Name = "PanelCumpleUsuario"
        Me.PanelCumpleUsuario.Selectable = False
        Me.PanelCumpleUsuario.Size = New System.Drawing.Size(740, 168)
        Me.PanelCumpleUsuario.SubTitle = ""
        Me.PanelCumpleUsuario.TabIndex = 2
        Me.PanelCumpleUsuario.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleUsuario.Title = "BUSCAR FACHADAS QUE CUMPLAN LAS SIGUIENTES PRESTACIONES:"
        '
        'PanelFiltros
        '
        Me.PanelFiltros.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.PanelListado.Location = New System.Drawing.Point(13, 618)
        Me.PanelListado.Name = "PanelListado"
        Me.PanelListado.Selectable = False
        Me.PanelListado.Size = New System.Drawing.Size(740, 246)
        Me.PanelListado.SubTitle = "14 fachadas encontradas."
        Me.PanelListado.TabIndex = 3
        Me.PanelListado.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelListado.Title = "LAS FACHADAS QUE CUMPLEN LOS CRITERIOS SON:"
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
        Me.ButtonLeyendaFamilias.TabIndex = 151
        Me.ButtonLeyendaFamilias.Text = "LEYENDA"
        Me.ButtonLeyendaFamilias.UseVisualStyleBackColor = False
        '
        'PimListaFamilias
        '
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
        Me.PimListaFamilias.TipoObjeto = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        '
        'PanelBeneficios
        '
        Me.PanelBeneficios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelBeneficios.Checked = False
        Me.PanelBeneficios.Collapsable = False
        Me.PanelBeneficios.Collapsed = False
        Me.PanelBeneficios.Controls.Add(Me.Ben_Ecologico)
        Me.PanelBeneficios.Controls.Add(Me.PimItemBeneficio5)
        Me.PanelBeneficios.Controls.Add(Me.Ben_ResistenciaHeladas)
        Me.PanelBeneficios.Controls.Add(Me.Ben_resistenciaFuego)
        Me.PanelBeneficios.Controls.Add(Me.Ben_Termico)
        Me.PanelBeneficios.Controls.Add(Me.Bnf_Estanqueidad)
        Me.PanelBeneficios.Icon = Nothing
        Me.PanelBeneficios.Location = New System.Drawing.Point(13, 870)
        Me.PanelBeneficios.Name = "PanelBeneficios"
        Me.PanelBeneficios.Selectable = False
        Me.PanelBeneficios.Size = New System.Drawing.Size(740, 132)
        Me.PanelBeneficios.SubTitle = ""
        Me.PanelBeneficios.TabIndex = 94
        Me.PanelBeneficios.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelBeneficios.Title = "BENEFICIOS DE UTILIZAR ESTA FACHADA EN SU PROYECTO"
        '
        'Ben_Ecologico
        '
        Me.Ben_Ecologico.AltoTooltip = 200
        Me.Ben_Ecologico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Ecologico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Ecologico.Html = "beneficios_incendios"
        Me.Ben_Ecologico.Imagen = CType(resources.GetObject("Ben_Ecologico.Imagen"), System.Drawing.Image)
        Me.Ben_Ecologico.Location = New System.Drawing.Point(494, 28)
        Me.Ben_Ecologico.Name = "Ben_Ecologico"
        Me.Ben_Ecologico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Ecologico.TabIndex = 6
        Me.Ben_Ecologico.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.Ben_Ecologico.Title = "RESISTENCIA AL FUEGO"
        '
        'PimItemBeneficio5
        '
        Me.PimItemBeneficio5.AltoTooltip = 500
        Me.PimItemBeneficio5.BackColor = System.Drawing.Color.Gainsboro
        Me.PimItemBeneficio5.Cursor = System.Windows.Forms.Cursors.Help
        Me.PimItemBeneficio5.Html = "beneficios_fachada_structura"
        Me.PimItemBeneficio5.Imagen = CType(resources.GetObject("PimItemBeneficio5.Imagen"), System.Drawing.Image)
        Me.PimItemBeneficio5.Location = New System.Drawing.Point(616, 28)
        Me.PimItemBeneficio5.Name = "PimItemBeneficio5"
        Me.PimItemBeneficio5.Size = New System.Drawing.Size(115, 98)
        Me.PimItemBeneficio5.TabIndex = 5
        Me.PimItemBeneficio5.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.PimItemBeneficio5.Title = "FACHADA STRUCTURA-GHAS"
        '
        'Ben_ResistenciaHeladas
        '
        Me.Ben_ResistenciaHeladas.AltoTooltip = 300
        Me.Ben_ResistenciaHeladas.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_ResistenciaHeladas.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_ResistenciaHeladas.Html = "beneficios_sostenibilidad"
        Me.Ben_ResistenciaHeladas.Imagen = CType(resources.GetObject("Ben_ResistenciaHeladas.Imagen"), System.Drawing.Image)
        Me.Ben_ResistenciaHeladas.Location = New System.Drawing.Point(252, 28)
        Me.Ben_ResistenciaHeladas.Name = "Ben_ResistenciaHeladas"
        Me.Ben_ResistenciaHeladas.Size = New System.Drawing.Size(115, 98)
        Me.Ben_ResistenciaHeladas.TabIndex = 3
        Me.Ben_ResistenciaHeladas.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.Ben_ResistenciaHeladas.Title = "SOSTENIBLE SALUDABLE"
        '
        'Ben_resistenciaFuego
        '
        Me.Ben_resistenciaFuego.AltoTooltip = 200
        Me.Ben_resistenciaFuego.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_resistenciaFuego.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_resistenciaFuego.Html = "beneficios_aislamiento"
        Me.Ben_resistenciaFuego.Imagen = CType(resources.GetObject("Ben_resistenciaFuego.Imagen"), System.Drawing.Image)
        Me.Ben_resistenciaFuego.Location = New System.Drawing.Point(373, 28)
        Me.Ben_resistenciaFuego.Name = "Ben_resistenciaFuego"
        Me.Ben_resistenciaFuego.Size = New System.Drawing.Size(115, 98)
        Me.Ben_resistenciaFuego.TabIndex = 4
        Me.Ben_resistenciaFuego.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.Ben_resistenciaFuego.Title = "AISLAMIENTO ACÚSTICO"
        '
        'Ben_Termico
        '
        Me.Ben_Termico.AltoTooltip = 300
        Me.Ben_Termico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Termico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Termico.Html = "beneficios_eficiencia"
        Me.Ben_Termico.Imagen = CType(resources.GetObject("Ben_Termico.Imagen"), System.Drawing.Image)
        Me.Ben_Termico.Location = New System.Drawing.Point(131, 28)
        Me.Ben_Termico.Name = "Ben_Termico"
        Me.Ben_Termico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Termico.TabIndex = 2
        Me.Ben_Termico.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.Ben_Termico.Title = "EFICIENCIA ENERGÉTICA"
        '
        'Bnf_Estanqueidad
        '
        Me.Bnf_Estanqueidad.AltoTooltip = 330
        Me.Bnf_Estanqueidad.BackColor = System.Drawing.Color.Gainsboro
        Me.Bnf_Estanqueidad.Cursor = System.Windows.Forms.Cursors.Help
        Me.Bnf_Estanqueidad.Html = "beneficios_diseño"
        Me.Bnf_Estanqueidad.Imagen = CType(resources.GetObject("Bnf_Estanqueidad.Imagen"), System.Drawing.Image)
        Me.Bnf_Estanqueidad.Location = New System.Drawing.Point(10, 28)
        Me.Bnf_Estanqueidad.Name = "Bnf_Estanqueidad"
        Me.Bnf_Estanqueidad.Size = New System.Drawing.Size(115, 98)
        Me.Bnf_Estanqueidad.TabIndex = 1
        Me.Bnf_Estanqueidad.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        Me.Bnf_Estanqueidad.Title = "DISEÑO Y ACABADO"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelFamilia.Location = New System.Drawing.Point(13, 1008)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(740, 83)
        Me.PanelFamilia.TabIndex = 96
        Me.PanelFamilia.tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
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
        Me.PimGrupo1.Location = New System.Drawing.Point(13, 1097)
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
        Me.CrearNuevo.Imagen = Global.ZenvaLin.My.Resources.Resources.lapiz
        Me.CrearNuevo.Location = New System.Drawing.Point(506, 29)
        Me.CrearNuevo.Name = "CrearNuevo"
        Me.CrearNuevo.Size = New System.Drawing.Size(225, 65)
        Me.CrearNuevo.TabIndex = 57
        Me.CrearNuevo.Tipo = BIMControlesPriletec.PIMButtonAction.typeAction.dibujar
        Me.CrearNuevo.Title = "CREAR NUEVA FACHADA"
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
        Me.Panel1.Controls.Add(Me.Btn_VerTipos)
        Me.Panel1.Controls.Add(Me.Leyenda)
        Me.Panel1.Controls.Add(Me.PanelCumpleCaracteristicas)
        Me.Panel1.Controls.Add(Me.TextoSin)
        Me.Panel1.Controls.Add(Me.Imagen)
        Me.Panel1.Location = New System.Drawing.Point(120, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 299)
        Me.Panel1.TabIndex = 0
        '
        'Btn_VerTipos
        '
        Me.Btn_VerTipos.Cursor = System.Windows.Forms.Cursors.Help
        Me.Btn_VerTipos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn_VerTipos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Btn_VerTipos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Btn_VerTipos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_VerTipos.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_VerTipos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Btn_VerTipos.Location = New System.Drawing.Point(254, 54)
        Me.Btn_VerTipos.Name = "Btn_VerTipos"
        Me.Btn_VerTipos.Size = New System.Drawing.Size(130, 24)
        Me.Btn_VerTipos.TabIndex = 104
        Me.Btn_VerTipos.Text = "VER TIPOS"
        Me.Btn_VerTipos.UseVisualStyleBackColor = True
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
        Me.Leyenda.Location = New System.Drawing.Point(662, 263)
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
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_PosicionCamara)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_PosicionCamara)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Acabado)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_HojaSecundaria)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Camara)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_HojaPrincipal)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_NumeroHojas)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Acabado)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_HojaSecundaria)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Camara)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_HojaPrincipal)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_NumeroHojas)
        Me.PanelCumpleCaracteristicas.Icon = Nothing
        Me.PanelCumpleCaracteristicas.Location = New System.Drawing.Point(12, 84)
        Me.PanelCumpleCaracteristicas.Name = "PanelCumpleCaracteristicas"
        Me.PanelCumpleCaracteristicas.Selectable = False
        Me.PanelCumpleCaracteristicas.Size = New System.Drawing.Size(373, 209)
        Me.PanelCumpleCaracteristicas.SubTitle = ""
        Me.PanelCumpleCaracteristicas.TabIndex = 100
        Me.PanelCumpleCaracteristicas.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCaracteristicas.Title = "BUSCAR FACHADAS DEL TIPO..."
        '
        'C_PosicionCamara
        '
        Me.C_PosicionCamara.DisplayMember = "1"
        Me.C_PosicionCamara.DropDownWidth = 204
        Me.C_PosicionCamara.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_PosicionCamara.FormattingEnabled = True
        Me.C_PosicionCamara.Location = New System.Drawing.Point(177, 177)
        Me.C_PosicionCamara.Name = "C_PosicionCamara"
        Me.C_PosicionCamara.Size = New System.Drawing.Size(186, 23)
        Me.C_PosicionCamara.TabIndex = 106
        Me.C_PosicionCamara.ValueMember = "0"
        '
        'H_PosicionCamara
        '
        Me.H_PosicionCamara.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_PosicionCamara.AutoSize = True
        Me.H_PosicionCamara.BackColor = System.Drawing.Color.Transparent
        Me.H_PosicionCamara.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_PosicionCamara.FlatAppearance.BorderSize = 0
        Me.H_PosicionCamara.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_PosicionCamara.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_PosicionCamara.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_PosicionCamara.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_PosicionCamara.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_PosicionCamara.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_PosicionCamara.Image = CType(resources.GetObject("H_PosicionCamara.Image"), System.Drawing.Image)
        Me.H_PosicionCamara.Location = New System.Drawing.Point(5, 175)
        Me.H_PosicionCamara.Margin = New System.Windows.Forms.Padding(0)
        Me.H_PosicionCamara.Name = "H_PosicionCamara"
        Me.H_PosicionCamara.Size = New System.Drawing.Size(178, 25)
        Me.H_PosicionCamara.Small = True
        Me.H_PosicionCamara.TabIndex = 105
        Me.H_PosicionCamara.Text = "Posición cámara ventilada:"
        Me.H_PosicionCamara.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_PosicionCamara.UseVisualStyleBackColor = False
        '
        'H_Acabado
        '
        Me.H_Acabado.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Acabado.AutoSize = True
        Me.H_Acabado.BackColor = System.Drawing.Color.Transparent
        Me.H_Acabado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Acabado.FlatAppearance.BorderSize = 0
        Me.H_Acabado.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Acabado.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Acabado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Acabado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Acabado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Acabado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Acabado.Image = CType(resources.GetObject("H_Acabado.Image"), System.Drawing.Image)
        Me.H_Acabado.Location = New System.Drawing.Point(5, 30)
        Me.H_Acabado.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Acabado.Name = "H_Acabado"
        Me.H_Acabado.Size = New System.Drawing.Size(87, 25)
        Me.H_Acabado.Small = True
        Me.H_Acabado.TabIndex = 101
        Me.H_Acabado.Text = "Acabado:"
        Me.H_Acabado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Acabado.UseVisualStyleBackColor = False
        '
        'H_HojaSecundaria
        '
        Me.H_HojaSecundaria.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_HojaSecundaria.AutoSize = True
        Me.H_HojaSecundaria.BackColor = System.Drawing.Color.Transparent
        Me.H_HojaSecundaria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_HojaSecundaria.FlatAppearance.BorderSize = 0
        Me.H_HojaSecundaria.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_HojaSecundaria.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_HojaSecundaria.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_HojaSecundaria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_HojaSecundaria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_HojaSecundaria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_HojaSecundaria.Image = CType(resources.GetObject("H_HojaSecundaria.Image"), System.Drawing.Image)
        Me.H_HojaSecundaria.Location = New System.Drawing.Point(5, 117)
        Me.H_HojaSecundaria.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HojaSecundaria.Name = "H_HojaSecundaria"
        Me.H_HojaSecundaria.Size = New System.Drawing.Size(125, 25)
        Me.H_HojaSecundaria.Small = True
        Me.H_HojaSecundaria.TabIndex = 102
        Me.H_HojaSecundaria.Text = "Hoja secundaria:"
        Me.H_HojaSecundaria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HojaSecundaria.UseVisualStyleBackColor = False
        '
        'H_Camara
        '
        Me.H_Camara.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Camara.AutoSize = True
        Me.H_Camara.BackColor = System.Drawing.Color.Transparent
        Me.H_Camara.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Camara.FlatAppearance.BorderSize = 0
        Me.H_Camara.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Camara.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Camara.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Camara.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Camara.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Camara.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Camara.Image = CType(resources.GetObject("H_Camara.Image"), System.Drawing.Image)
        Me.H_Camara.Location = New System.Drawing.Point(5, 146)
        Me.H_Camara.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Camara.Name = "H_Camara"
        Me.H_Camara.Size = New System.Drawing.Size(119, 25)
        Me.H_Camara.Small = True
        Me.H_Camara.TabIndex = 104
        Me.H_Camara.Text = "Cámara de aire:"
        Me.H_Camara.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Camara.UseVisualStyleBackColor = False
        '
        'H_HojaPrincipal
        '
        Me.H_HojaPrincipal.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_HojaPrincipal.AutoSize = True
        Me.H_HojaPrincipal.BackColor = System.Drawing.Color.Transparent
        Me.H_HojaPrincipal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_HojaPrincipal.FlatAppearance.BorderSize = 0
        Me.H_HojaPrincipal.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_HojaPrincipal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_HojaPrincipal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_HojaPrincipal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_HojaPrincipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_HojaPrincipal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_HojaPrincipal.Image = CType(resources.GetObject("H_HojaPrincipal.Image"), System.Drawing.Image)
        Me.H_HojaPrincipal.Location = New System.Drawing.Point(5, 88)
        Me.H_HojaPrincipal.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HojaPrincipal.Name = "H_HojaPrincipal"
        Me.H_HojaPrincipal.Size = New System.Drawing.Size(114, 25)
        Me.H_HojaPrincipal.Small = True
        Me.H_HojaPrincipal.TabIndex = 103
        Me.H_HojaPrincipal.Text = "Hoja principal:"
        Me.H_HojaPrincipal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HojaPrincipal.UseVisualStyleBackColor = False
        '
        'H_NumeroHojas
        '
        Me.H_NumeroHojas.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_NumeroHojas.AutoSize = True
        Me.H_NumeroHojas.BackColor = System.Drawing.Color.Transparent
        Me.H_NumeroHojas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_NumeroHojas.FlatAppearance.BorderSize = 0
        Me.H_NumeroHojas.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_NumeroHojas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_NumeroHojas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_NumeroHojas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_NumeroHojas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_NumeroHojas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_NumeroHojas.Image = CType(resources.GetObject("H_NumeroHojas.Image"), System.Drawing.Image)
        Me.H_NumeroHojas.Location = New System.Drawing.Point(5, 59)
        Me.H_NumeroHojas.Margin = New System.Windows.Forms.Padding(0)
        Me.H_NumeroHojas.Name = "H_NumeroHojas"
        Me.H_NumeroHojas.Size = New System.Drawing.Size(101, 25)
        Me.H_NumeroHojas.Small = True
        Me.H_NumeroHojas.TabIndex = 100
        Me.H_NumeroHojas.Text = "Nº de hojas:"
        Me.H_NumeroHojas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_NumeroHojas.UseVisualStyleBackColor = False
        '
        'C_Acabado
        '
        Me.C_Acabado.DisplayMember = "1"
        Me.C_Acabado.DropDownWidth = 204
        Me.C_Acabado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Acabado.Location = New System.Drawing.Point(132, 32)
        Me.C_Acabado.Name = "C_Acabado"
        Me.C_Acabado.Size = New System.Drawing.Size(231, 23)
        Me.C_Acabado.TabIndex = 89
        Me.C_Acabado.ValueMember = "0"
        '
        'C_HojaSecundaria
        '
        Me.C_HojaSecundaria.DisplayMember = "1"
        Me.C_HojaSecundaria.DropDownWidth = 204
        Me.C_HojaSecundaria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_HojaSecundaria.Location = New System.Drawing.Point(132, 119)
        Me.C_HojaSecundaria.Name = "C_HojaSecundaria"
        Me.C_HojaSecundaria.Size = New System.Drawing.Size(231, 23)
        Me.C_HojaSecundaria.TabIndex = 93
        Me.C_HojaSecundaria.ValueMember = "0"
        '
        'C_Camara
        '
        Me.C_Camara.DisplayMember = "1"
        Me.C_Camara.DropDownWidth = 204
        Me.C_Camara.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Camara.FormattingEnabled = True
        Me.C_Camara.Location = New System.Drawing.Point(132, 148)
        Me.C_Camara.Name = "C_Camara"
        Me.C_Camara.Size = New System.Drawing.Size(231, 23)
        Me.C_Camara.TabIndex = 95
        Me.C_Camara.ValueMember = "0"
        '
        'C_HojaPrincipal
        '
        Me.C_HojaPrincipal.DisplayMember = "1"
        Me.C_HojaPrincipal.DropDownWidth = 350
        Me.C_HojaPrincipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_HojaPrincipal.Location = New System.Drawing.Point(132, 90)
        Me.C_HojaPrincipal.Name = "C_HojaPrincipal"
        Me.C_HojaPrincipal.Size = New System.Drawing.Size(231, 23)
        Me.C_HojaPrincipal.TabIndex = 91
        Me.C_HojaPrincipal.ValueMember = "0"
        '
        'C_NumeroHojas
        '
        Me.C_NumeroHojas.DisplayMember = "1"
        Me.C_NumeroHojas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_NumeroHojas.Location = New System.Drawing.Point(132, 61)
        Me.C_NumeroHojas.Name = "C_NumeroHojas"
        Me.C_NumeroHojas.Size = New System.Drawing.Size(231, 23)
        Me.C_NumeroHojas.TabIndex = 87
        Me.C_NumeroHojas.ValueMember = "0"
        '
        'TextoSin
        '
        Me.TextoSin.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoSin.Location = New System.Drawing.Point(391, 8)
        Me.TextoSin.Name = "TextoSin"
        Me.TextoSin.Size = New System.Drawing.Size(365, 282)
        Me.TextoSin.TabIndex = 103
        Me.TextoSin.Text = "No disponible"
        Me.TextoSin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Imagen
        '
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(388, 5)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(373, 288)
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
        Me.Logo.Tipo = CType(3, BIMControlesPriletec.BIMUtilidades.TypeObject)
        '
        'Hys_Fachadas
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
        Me.Name = "Hys_Fachadas"
        Me.Text = "Hys_Fachadas"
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
        Me.PimCteSE.ResumeLayout(False)
        Me.PimCteSE.PerformLayout()
        Me.CteSE.ResumeLayout(False)
        Me.CteSE.PerformLayout()
        Me.PimCteHR.ResumeLayout(False)
        Me.PimCteHR.PerformLayout()
        Me.CteHR.ResumeLayout(False)
        Me.CteHR.PerformLayout()
        Me.PimCteSI.ResumeLayout(False)
        Me.PimCteSI.PerformLayout()
        Me.CteSI.ResumeLayout(False)
        Me.CteSI.PerformLayout()
        Me.PimCteHS.ResumeLayout(False)
        Me.PimCteHS.PerformLayout()
        Me.CteHS.ResumeLayout(False)
        Me.CteHS.PerformLayout()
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
