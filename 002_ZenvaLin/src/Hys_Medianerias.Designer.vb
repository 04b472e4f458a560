Partial Class Hys_Medianerias
    Inherits InterfaceControls.MyForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Medianerias))
        Me.BarraEstado1 = New InterfaceControls.BarraEstado()
        Me.BandaSuperior1 = New InterfaceControls.BandaSuperior()
        Me.PanelOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelCumpleCTE = New BIMControlesPriletec.PIMGrupo()
        Me.PimCteSI = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSi = New System.Windows.Forms.Button()
        Me.CteSI = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_MedianeriaSustentante = New System.Windows.Forms.Button()
        Me.InfoButton_PropagacionExterior = New System.Windows.Forms.Button()
        Me.PanelMedianeria = New System.Windows.Forms.Panel()
        Me.InfoButton_AlturaEvacuacion = New System.Windows.Forms.Button()
        Me.InfoButton_UsoSector = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cteSI_ValorR = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SI_Altura_Evacuacion = New System.Windows.Forms.ComboBox()
        Me.SI_Situacion_Recinto = New System.Windows.Forms.ComboBox()
        Me.SI_Uso_Edificio = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cteSI_ValorEI = New System.Windows.Forms.Label()
        Me.H_MedianeriaSustentante = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Propagacion_Exterior = New BIMControlesPriletec.PIMCheckBox()
        Me.PimCteHR = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHr = New System.Windows.Forms.Button()
        Me.CteHR = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_ValorHR = New System.Windows.Forms.Button()
        Me.cteHR_ValorHR = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cteHR_ExigenciaHR = New System.Windows.Forms.Label()
        Me.PimCteHE = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHe = New System.Windows.Forms.Button()
        Me.CteHE = New BIMControlesPriletec.PIMPanelCTE()
        Me.BtnZonaClimatica = New System.Windows.Forms.Button()
        Me.InfoButton_ValorHE = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cteHE_ValorHE = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HE_Zona_Climatica = New System.Windows.Forms.ComboBox()
        Me.PimCteSE = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSe = New System.Windows.Forms.Button()
        Me.CteSE = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_CondicionEstructural = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.SE_Condicion_Estructural = New System.Windows.Forms.ComboBox()
        Me.PanelCumpleUsuario = New BIMControlesPriletec.PIMGrupo()
        Me.PanelFiltros = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelListado = New BIMControlesPriletec.PIMGrupo()
        Me.ButtonLeyendaFamilias = New System.Windows.Forms.Button()
        Me.PimListaFamilias = New BIMControlesPriletec.PIMListaFamilias()
        Me.PanelBeneficios = New BIMControlesPriletec.PIMGrupo()
        Me.Ben_Ecologico = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_resistenciaFuego = New BIMControlesPriletec.PIMItemBeneficio()
        Me.Ben_ResistenciaHeladas = New BIMControlesPriletec.PIMItemBeneficio()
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
        Me.H_HojaPrincipal = New BIMControlesPriletec.PIMCheckBox()
        Me.H_HojaSecundaria = New BIMControlesPriletec.PIMCheckBox()
        Me.H_NumeroHojas = New BIMControlesPriletec.PIMCheckBox()
        Me.C_HojaPrincipal = New System.Windows.Forms.ComboBox()
        Me.C_HojaSecundaria = New System.Windows.Forms.ComboBox()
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
        Me.PimCteSI.SuspendLayout()
        Me.CteSI.SuspendLayout()
        Me.PanelMedianeria.SuspendLayout()
        Me.PimCteHR.SuspendLayout()
        Me.CteHR.SuspendLayout()
        Me.PimCteHE.SuspendLayout()
        Me.CteHE.SuspendLayout()
        Me.PimCteSE.SuspendLayout()
        Me.CteSE.SuspendLayout()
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
        Me.BarraSupForm.Titulo = "SOLUCIONES CONSTRUCTIVAS PARA MEDIANERÍAS DE CERALIA"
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
        Me.BarraEstado1.PaginaWeb = "www.ceralia.example"
        Me.BarraEstado1.Size = New System.Drawing.Size(777, 28)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 72
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1._ARK_LogoAuto = True
        Me.BandaSuperior1._ARK_Logotipo = InterfaceControls.BandaSuperior.Logotipo.DalvifenAero
        Me.BandaSuperior1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.BandaSuperior1.BorderWidth = 1
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.White
        Me.BandaSuperior1.Curvature = 0
        Me.BandaSuperior1.CurveMode = InterfaceControls.BandaSuperior.CornerCurveMode.All
        Me.BandaSuperior1.Descripcion = "Soluciones constructivas para medianerías"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = InterfaceControls.BandaSuperior.LinearGradientMode.None
        Me.BandaSuperior1.ImagenesCentrales = Nothing
        Me.BandaSuperior1.ImagenLateral = Nothing
        Me.BandaSuperior1.ImagenLateralOn = Nothing
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = CType(20.0!, Single)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = InterfaceControls.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(120, 904)
        Me.BandaSuperior1.TabIndex = 71
        Me.BandaSuperior1.Titulo = "MEDIANERÍAS DE CERALIA"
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
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSI)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHR)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHE)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSE)
        Me.PanelCumpleCTE.Icon = Nothing
        Me.PanelCumpleCTE.Location = New System.Drawing.Point(13, 3)
        Me.PanelCumpleCTE.Name = "PanelCumpleCTE"
        Me.PanelCumpleCTE.Selectable = False
        Me.PanelCumpleCTE.Size = New System.Drawing.Size(740, 296)
        Me.PanelCumpleCTE.SubTitle = ""
        Me.PanelCumpleCTE.TabIndex = 1
        Me.PanelCumpleCTE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCTE.Title = "BUSCAR MEDIANERÍAS PARA EL PREDIMENSIONADO SEGÚN CTE:"
        '
        'PimCteSI
        '
        Me.PimCteSI.Checked = False
        Me.PimCteSI.Collapsable = False
        Me.PimCteSI.Collapsed = False
        Me.PimCteSI.Controls.Add(Me.BtnCteSi)
        Me.PimCteSI.Controls.Add(Me.CteSI)
        Me.PimCteSI.Icon = Nothing
        Me.PimCteSI.Location = New System.Drawing.Point(370, 26)
        Me.PimCteSI.Name = "PimCteSI"
        Me.PimCteSI.Selectable = True
        Me.PimCteSI.Size = New System.Drawing.Size(363, 264)
        Me.PimCteSI.SubTitle = ""
        Me.PimCteSI.TabIndex = 6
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
        Me.BtnCteSi.Location = New System.Drawing.Point(326, 2)
        Me.BtnCteSi.Name = "BtnCteSi"
        Me.BtnCteSi.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSi.TabIndex = 150
        Me.BtnCteSi.Text = "VER"
        Me.BtnCteSi.UseVisualStyleBackColor = False
        '
        'CteSI
        '
        Me.CteSI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CteSI.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SI
        Me.CteSI.Controls.Add(Me.InfoButton_MedianeriaSustentante)
        Me.CteSI.Controls.Add(Me.InfoButton_PropagacionExterior)
        Me.CteSI.Controls.Add(Me.PanelMedianeria)
        Me.CteSI.Controls.Add(Me.Label1)
        Me.CteSI.Controls.Add(Me.cteSI_ValorEI)
        Me.CteSI.Controls.Add(Me.H_MedianeriaSustentante)
        Me.CteSI.Controls.Add(Me.H_Propagacion_Exterior)
        Me.CteSI.ControlValor = Nothing
        Me.CteSI.Location = New System.Drawing.Point(6, 25)
        Me.CteSI.Name = "CteSI"
        Me.CteSI.NombreValor = "EXIGENCIA R"
        Me.CteSI.Operador = "="
        Me.CteSI.Size = New System.Drawing.Size(355, 236)
        Me.CteSI.TabIndex = 104
        Me.CteSI.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        Me.CteSI.Value = Nothing
        '
        'InfoButton_MedianeriaSustentante
        '
        Me.InfoButton_MedianeriaSustentante.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_MedianeriaSustentante.FlatAppearance.BorderSize = 0
        Me.InfoButton_MedianeriaSustentante.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_MedianeriaSustentante.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_MedianeriaSustentante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_MedianeriaSustentante.Image = CType(resources.GetObject("InfoButton_MedianeriaSustentante.Image"), System.Drawing.Image)
        Me.InfoButton_MedianeriaSustentante.Location = New System.Drawing.Point(167, 82)
        Me.InfoButton_MedianeriaSustentante.Name = "InfoButton_MedianeriaSustentante"
        Me.InfoButton_MedianeriaSustentante.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_MedianeriaSustentante.TabIndex = 159
        Me.InfoButton_MedianeriaSustentante.UseVisualStyleBackColor = False
        '
        'InfoButton_PropagacionExterior
        '
        Me.InfoButton_PropagacionExterior.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatAppearance.BorderSize = 0
        Me.InfoButton_PropagacionExterior.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_PropagacionExterior.Image = CType(resources.GetObject("InfoButton_PropagacionExterior.Image"), System.Drawing.Image)
        Me.InfoButton_PropagacionExterior.Location = New System.Drawing.Point(154, 8)
        Me.InfoButton_PropagacionExterior.Name = "InfoButton_PropagacionExterior"
        Me.InfoButton_PropagacionExterior.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_PropagacionExterior.TabIndex = 158
        Me.InfoButton_PropagacionExterior.UseVisualStyleBackColor = False
        '
        'PanelMedianeria
        '
        Me.PanelMedianeria.Controls.Add(Me.InfoButton_AlturaEvacuacion)
        Me.PanelMedianeria.Controls.Add(Me.InfoButton_UsoSector)
        Me.PanelMedianeria.Controls.Add(Me.Label12)
        Me.PanelMedianeria.Controls.Add(Me.cteSI_ValorR)
        Me.PanelMedianeria.Controls.Add(Me.Label18)
        Me.PanelMedianeria.Controls.Add(Me.Label8)
        Me.PanelMedianeria.Controls.Add(Me.Label9)
        Me.PanelMedianeria.Controls.Add(Me.SI_Altura_Evacuacion)
        Me.PanelMedianeria.Controls.Add(Me.SI_Situacion_Recinto)
        Me.PanelMedianeria.Controls.Add(Me.SI_Uso_Edificio)
        Me.PanelMedianeria.Location = New System.Drawing.Point(7, 104)
        Me.PanelMedianeria.Name = "PanelMedianeria"
        Me.PanelMedianeria.Size = New System.Drawing.Size(345, 129)
        Me.PanelMedianeria.TabIndex = 157
        '
        'InfoButton_AlturaEvacuacion
        '
        Me.InfoButton_AlturaEvacuacion.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion.FlatAppearance.BorderSize = 0
        Me.InfoButton_AlturaEvacuacion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_AlturaEvacuacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_AlturaEvacuacion.Image = CType(resources.GetObject("InfoButton_AlturaEvacuacion.Image"), System.Drawing.Image)
        Me.InfoButton_AlturaEvacuacion.Location = New System.Drawing.Point(318, 70)
        Me.InfoButton_AlturaEvacuacion.Name = "InfoButton_AlturaEvacuacion"
        Me.InfoButton_AlturaEvacuacion.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_AlturaEvacuacion.TabIndex = 160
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
        Me.InfoButton_UsoSector.Location = New System.Drawing.Point(318, 11)
        Me.InfoButton_UsoSector.Name = "InfoButton_UsoSector"
        Me.InfoButton_UsoSector.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_UsoSector.TabIndex = 159
        Me.InfoButton_UsoSector.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(111, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 15)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "Valor SI:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteSI_ValorR
        '
        Me.cteSI_ValorR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_ValorR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_ValorR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_ValorR.ForeColor = System.Drawing.Color.Black
        Me.cteSI_ValorR.Location = New System.Drawing.Point(167, 96)
        Me.cteSI_ValorR.Name = "cteSI_ValorR"
        Me.cteSI_ValorR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_ValorR.Size = New System.Drawing.Size(145, 23)
        Me.cteSI_ValorR.TabIndex = 154
        Me.cteSI_ValorR.Tag = "R (min) ≥ %VALOR%"
        Me.cteSI_ValorR.Text = "-"
        Me.cteSI_ValorR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(51, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 13)
        Me.Label18.TabIndex = 153
        Me.Label18.Text = "Uso del sector:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(26, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 13)
        Me.Label8.TabIndex = 152
        Me.Label8.Text = "Situación del sector:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(33, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 13)
        Me.Label9.TabIndex = 151
        Me.Label9.Text = "Altura evacuación:"
        '
        'SI_Altura_Evacuacion
        '
        Me.SI_Altura_Evacuacion.DisplayMember = "1"
        Me.SI_Altura_Evacuacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Altura_Evacuacion.Location = New System.Drawing.Point(135, 67)
        Me.SI_Altura_Evacuacion.Name = "SI_Altura_Evacuacion"
        Me.SI_Altura_Evacuacion.Size = New System.Drawing.Size(177, 23)
        Me.SI_Altura_Evacuacion.TabIndex = 150
        Me.SI_Altura_Evacuacion.Tag = "ALTURA DE EVACUACIÓN"
        Me.SI_Altura_Evacuacion.ValueMember = "0"
        '
        'SI_Situacion_Recinto
        '
        Me.SI_Situacion_Recinto.DisplayMember = "1"
        Me.SI_Situacion_Recinto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Situacion_Recinto.Location = New System.Drawing.Point(135, 38)
        Me.SI_Situacion_Recinto.Name = "SI_Situacion_Recinto"
        Me.SI_Situacion_Recinto.Size = New System.Drawing.Size(177, 23)
        Me.SI_Situacion_Recinto.TabIndex = 149
        Me.SI_Situacion_Recinto.Tag = "SITUACIÓN RECINTO"
        Me.SI_Situacion_Recinto.ValueMember = "0"
        '
        'SI_Uso_Edificio
        '
        Me.SI_Uso_Edificio.DisplayMember = "1"
        Me.SI_Uso_Edificio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_Uso_Edificio.Location = New System.Drawing.Point(135, 10)
        Me.SI_Uso_Edificio.Name = "SI_Uso_Edificio"
        Me.SI_Uso_Edificio.Size = New System.Drawing.Size(177, 23)
        Me.SI_Uso_Edificio.TabIndex = 148
        Me.SI_Uso_Edificio.Tag = "USO EDIFICIO"
        Me.SI_Uso_Edificio.ValueMember = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(119, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "Valor SI:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteSI_ValorEI
        '
        Me.cteSI_ValorEI.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_ValorEI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_ValorEI.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_ValorEI.ForeColor = System.Drawing.Color.Black
        Me.cteSI_ValorEI.Location = New System.Drawing.Point(173, 38)
        Me.cteSI_ValorEI.Name = "cteSI_ValorEI"
        Me.cteSI_ValorEI.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_ValorEI.Size = New System.Drawing.Size(147, 23)
        Me.cteSI_ValorEI.TabIndex = 155
        Me.cteSI_ValorEI.Tag = "EI (min) ≥ %VALOR%"
        Me.cteSI_ValorEI.Text = "EI (min 60)"
        Me.cteSI_ValorEI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H_MedianeriaSustentante
        '
        Me.H_MedianeriaSustentante.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_MedianeriaSustentante.AutoSize = True
        Me.H_MedianeriaSustentante.BackColor = System.Drawing.Color.Transparent
        Me.H_MedianeriaSustentante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_MedianeriaSustentante.FlatAppearance.BorderSize = 0
        Me.H_MedianeriaSustentante.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_MedianeriaSustentante.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_MedianeriaSustentante.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_MedianeriaSustentante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_MedianeriaSustentante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_MedianeriaSustentante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_MedianeriaSustentante.Image = CType(resources.GetObject("H_MedianeriaSustentante.Image"), System.Drawing.Image)
        Me.H_MedianeriaSustentante.Location = New System.Drawing.Point(1, 79)
        Me.H_MedianeriaSustentante.Margin = New System.Windows.Forms.Padding(0)
        Me.H_MedianeriaSustentante.Name = "H_MedianeriaSustentante"
        Me.H_MedianeriaSustentante.Size = New System.Drawing.Size(163, 25)
        Me.H_MedianeriaSustentante.Small = True
        Me.H_MedianeriaSustentante.TabIndex = 154
        Me.H_MedianeriaSustentante.Text = "Medianería sustentante:"
        Me.H_MedianeriaSustentante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_MedianeriaSustentante.UseVisualStyleBackColor = False
        '
        'H_Propagacion_Exterior
        '
        Me.H_Propagacion_Exterior.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Propagacion_Exterior.AutoSize = True
        Me.H_Propagacion_Exterior.BackColor = System.Drawing.Color.Transparent
        Me.H_Propagacion_Exterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Propagacion_Exterior.FlatAppearance.BorderSize = 0
        Me.H_Propagacion_Exterior.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Propagacion_Exterior.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Propagacion_Exterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Propagacion_Exterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Propagacion_Exterior.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Propagacion_Exterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Propagacion_Exterior.Image = CType(resources.GetObject("H_Propagacion_Exterior.Image"), System.Drawing.Image)
        Me.H_Propagacion_Exterior.Location = New System.Drawing.Point(1, 5)
        Me.H_Propagacion_Exterior.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Propagacion_Exterior.Name = "H_Propagacion_Exterior"
        Me.H_Propagacion_Exterior.Size = New System.Drawing.Size(150, 25)
        Me.H_Propagacion_Exterior.Small = True
        Me.H_Propagacion_Exterior.TabIndex = 153
        Me.H_Propagacion_Exterior.Text = "Propagación exterior:"
        Me.H_Propagacion_Exterior.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Propagacion_Exterior.UseVisualStyleBackColor = False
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
        Me.PimCteHR.Size = New System.Drawing.Size(356, 91)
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
        Me.BtnCteHr.Location = New System.Drawing.Point(318, 2)
        Me.BtnCteHr.Name = "BtnCteHr"
        Me.BtnCteHr.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHr.TabIndex = 106
        Me.BtnCteHr.Text = "VER"
        Me.BtnCteHr.UseVisualStyleBackColor = False
        '
        'CteHR
        '
        Me.CteHR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CteHR.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HR
        Me.CteHR.Controls.Add(Me.InfoButton_ValorHR)
        Me.CteHR.Controls.Add(Me.cteHR_ValorHR)
        Me.CteHR.Controls.Add(Me.Label7)
        Me.CteHR.Controls.Add(Me.Label14)
        Me.CteHR.Controls.Add(Me.cteHR_ExigenciaHR)
        Me.CteHR.ControlValor = Me.cteHR_ExigenciaHR
        Me.CteHR.Location = New System.Drawing.Point(4, 25)
        Me.CteHR.Name = "CteHR"
        Me.CteHR.NombreValor = "EXIGENCIA Dnta (dBA)"
        Me.CteHR.Operador = "="
        Me.CteHR.Size = New System.Drawing.Size(348, 63)
        Me.CteHR.TabIndex = 8
        Me.CteHR.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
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
        Me.InfoButton_ValorHR.Location = New System.Drawing.Point(320, 38)
        Me.InfoButton_ValorHR.Name = "InfoButton_ValorHR"
        Me.InfoButton_ValorHR.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHR.TabIndex = 131
        Me.InfoButton_ValorHR.UseVisualStyleBackColor = False
        '
        'cteHR_ValorHR
        '
        Me.cteHR_ValorHR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_ValorHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_ValorHR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_ValorHR.ForeColor = System.Drawing.Color.Black
        Me.cteHR_ValorHR.Location = New System.Drawing.Point(165, 36)
        Me.cteHR_ValorHR.Name = "cteHR_ValorHR"
        Me.cteHR_ValorHR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_ValorHR.Size = New System.Drawing.Size(149, 23)
        Me.cteHR_ValorHR.TabIndex = 130
        Me.cteHR_ValorHR.Tag = "R Atr (dBA) ≥ %VALOR%"
        Me.cteHR_ValorHR.Text = "-"
        Me.cteHR_ValorHR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(103, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "Valor HR:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(80, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 15)
        Me.Label14.TabIndex = 116
        Me.Label14.Text = "Exigencia HR:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHR_ExigenciaHR
        '
        Me.cteHR_ExigenciaHR.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_ExigenciaHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_ExigenciaHR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_ExigenciaHR.ForeColor = System.Drawing.Color.Black
        Me.cteHR_ExigenciaHR.Location = New System.Drawing.Point(165, 6)
        Me.cteHR_ExigenciaHR.Name = "cteHR_ExigenciaHR"
        Me.cteHR_ExigenciaHR.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_ExigenciaHR.Size = New System.Drawing.Size(149, 23)
        Me.cteHR_ExigenciaHR.TabIndex = 115
        Me.cteHR_ExigenciaHR.Tag = "D 2m,nT,Atr (dBA) ≥ %VALOR%"
        Me.cteHR_ExigenciaHR.Text = "-"
        Me.cteHR_ExigenciaHR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PimCteHE
        '
        Me.PimCteHE.Checked = False
        Me.PimCteHE.Collapsable = False
        Me.PimCteHE.Collapsed = False
        Me.PimCteHE.Controls.Add(Me.BtnCteHe)
        Me.PimCteHE.Controls.Add(Me.CteHE)
        Me.PimCteHE.Icon = Nothing
        Me.PimCteHE.Location = New System.Drawing.Point(6, 123)
        Me.PimCteHE.Name = "PimCteHE"
        Me.PimCteHE.Selectable = True
        Me.PimCteHE.Size = New System.Drawing.Size(356, 94)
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
        Me.BtnCteHe.Location = New System.Drawing.Point(318, 2)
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
        Me.CteHE.Controls.Add(Me.BtnZonaClimatica)
        Me.CteHE.Controls.Add(Me.InfoButton_ValorHE)
        Me.CteHE.Controls.Add(Me.Label16)
        Me.CteHE.Controls.Add(Me.cteHE_ValorHE)
        Me.CteHE.Controls.Add(Me.Label10)
        Me.CteHE.Controls.Add(Me.HE_Zona_Climatica)
        Me.CteHE.ControlValor = Me.cteHE_ValorHE
        Me.CteHE.Location = New System.Drawing.Point(6, 25)
        Me.CteHE.Name = "CteHE"
        Me.CteHE.NombreValor = "HE"
        Me.CteHE.Operador = "<="
        Me.CteHE.Size = New System.Drawing.Size(346, 65)
        Me.CteHE.TabIndex = 3
        Me.CteHE.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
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
        Me.BtnZonaClimatica.Location = New System.Drawing.Point(318, 5)
        Me.BtnZonaClimatica.Name = "BtnZonaClimatica"
        Me.BtnZonaClimatica.Size = New System.Drawing.Size(23, 24)
        Me.BtnZonaClimatica.TabIndex = 123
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
        Me.InfoButton_ValorHE.Location = New System.Drawing.Point(318, 38)
        Me.InfoButton_ValorHE.Name = "InfoButton_ValorHE"
        Me.InfoButton_ValorHE.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHE.TabIndex = 118
        Me.InfoButton_ValorHE.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(28, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 15)
        Me.Label16.TabIndex = 117
        Me.Label16.Text = "Zona climática:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHE_ValorHE
        '
        Me.cteHE_ValorHE.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHE_ValorHE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHE_ValorHE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHE_ValorHE.ForeColor = System.Drawing.Color.Black
        Me.cteHE_ValorHE.Location = New System.Drawing.Point(163, 36)
        Me.cteHE_ValorHE.Name = "cteHE_ValorHE"
        Me.cteHE_ValorHE.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHE_ValorHE.Size = New System.Drawing.Size(149, 23)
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
        Me.Label10.Location = New System.Drawing.Point(102, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 15)
        Me.Label10.TabIndex = 115
        Me.Label10.Text = "Valor HE:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HE_Zona_Climatica
        '
        Me.HE_Zona_Climatica.DisplayMember = "1"
        Me.HE_Zona_Climatica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HE_Zona_Climatica.Location = New System.Drawing.Point(124, 7)
        Me.HE_Zona_Climatica.Name = "HE_Zona_Climatica"
        Me.HE_Zona_Climatica.Size = New System.Drawing.Size(188, 23)
        Me.HE_Zona_Climatica.TabIndex = 86
        Me.HE_Zona_Climatica.Tag = "ZONA CLIMÁTICA"
        Me.HE_Zona_Climatica.ValueMember = "0"
        '
        'PimCteSE
        '
        Me.PimCteSE.Checked = False
        Me.PimCteSE.Collapsable = False
        Me.PimCteSE.Collapsed = False
        Me.PimCteSE.Controls.Add(Me.BtnCteSe)
        Me.PimCteSE.Controls.Add(Me.CteSE)
        Me.PimCteSE.Icon = Nothing
        Me.PimCteSE.Location = New System.Drawing.Point(6, 223)
        Me.PimCteSE.Name = "PimCteSE"
        Me.PimCteSE.Selectable = True
        Me.PimCteSE.Size = New System.Drawing.Size(356, 67)
        Me.PimCteSE.SubTitle = ""
        Me.PimCteSE.TabIndex = 5
        Me.PimCteSE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteSE.Title = "CTE-SE F"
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
        Me.BtnCteSe.Location = New System.Drawing.Point(318, 2)
        Me.BtnCteSe.Name = "BtnCteSe"
        Me.BtnCteSe.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSe.TabIndex = 106
        Me.BtnCteSe.Text = "VER"
        Me.BtnCteSe.UseVisualStyleBackColor = False
        '
        'CteSE
        '
        Me.CteSE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CteSE.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SE
        Me.CteSE.Controls.Add(Me.InfoButton_CondicionEstructural)
        Me.CteSE.Controls.Add(Me.Label17)
        Me.CteSE.Controls.Add(Me.SE_Condicion_Estructural)
        Me.CteSE.ControlValor = Nothing
        Me.CteSE.Location = New System.Drawing.Point(5, 25)
        Me.CteSE.Name = "CteSE"
        Me.CteSE.NombreValor = "Tipo cubierta"
        Me.CteSE.Operador = "="
        Me.CteSE.Size = New System.Drawing.Size(348, 39)
        Me.CteSE.TabIndex = 104
        Me.CteSE.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        Me.CteSE.Value = Nothing
        '
        'InfoButton_CondicionEstructural
        '
        Me.InfoButton_CondicionEstructural.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_CondicionEstructural.FlatAppearance.BorderSize = 0
        Me.InfoButton_CondicionEstructural.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_CondicionEstructural.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_CondicionEstructural.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_CondicionEstructural.Image = CType(resources.GetObject("InfoButton_CondicionEstructural.Image"), System.Drawing.Image)
        Me.InfoButton_CondicionEstructural.Location = New System.Drawing.Point(319, 10)
        Me.InfoButton_CondicionEstructural.Name = "InfoButton_CondicionEstructural"
        Me.InfoButton_CondicionEstructural.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_CondicionEstructural.TabIndex = 119
        Me.InfoButton_CondicionEstructural.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(33, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(124, 15)
        Me.Label17.TabIndex = 119
        Me.Label17.Text = "Condición estructural:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SE_Condicion_Estructural
        '
        Me.SE_Condicion_Estructural.DisplayMember = "1"
        Me.SE_Condicion_Estructural.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SE_Condicion_Estructural.Location = New System.Drawing.Point(164, 9)
        Me.SE_Condicion_Estructural.Name = "SE_Condicion_Estructural"
        Me.SE_Condicion_Estructural.Size = New System.Drawing.Size(149, 23)
        Me.SE_Condicion_Estructural.TabIndex = 117
        Me.SE_Condicion_Estructural.Tag = "CTE SE"
        Me.SE_Condicion_Estructural.ValueMember = "0"
        '
        'PanelCumpleUsuario
        '
        Me.PanelCumpleUsuario.AutoSize = True
        Me.PanelCumpleUsuario.Checked = False
        Me.PanelCumpleUsuario.Collapsable = False
        Me.PanelCumpleUsuario.Collapsed = False
        Me.PanelCumpleUsuario.Controls.Add(Me.PanelFiltros)
        Me.PanelCumpleUsuario.Icon = Nothing
        Me.PanelCumpleUsuario.Location = New System.Drawing.Point(13, 305)
        Me.PanelCumpleUsuario.Name = "PanelCumpleUsuario"
        Me.PanelCumpleUsuario.Selectable = False
        Me.PanelCumpleUsuario.Size = New System.Drawing.Size(740, 168)
        Me.PanelCumpleUsuario.SubTitle = ""
        Me.PanelCumpleUsuario.TabIndex = 2
        Me.PanelCumpleUsuario.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleUsuario.Title = "BUSCAR MEDIANERÍAS QUE CUMPLAN LAS SIGUIENTES PRESTACIONES:"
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
        Me.PanelListado.Location = New System.Drawing.Point(13, 479)
        Me.PanelListado.Name = "PanelListado"
        Me.PanelListado.Selectable = False
        Me.PanelListado.Size = New System.Drawing.Size(740, 246)
        Me.PanelListado.SubTitle = "14 medianerías encontradas."
        Me.PanelListado.TabIndex = 3
        Me.PanelListado.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelListado.Title = "LAS MEDIANERÍAS QUE CUMPLEN LOS CRITERIOS SON:"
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
        Me.PimListaFamilias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PimListaFamilias.current = Nothing
        Me.PimListaFamilias.currentItem = Nothing
        Me.PimListaFamilias.Location = New System.Drawing.Point(3, 27)
        Me.PimListaFamilias.Name = "PimListaFamilias"
        Me.PimListaFamilias.Size = New System.Drawing.Size(734, 214)
        Me.PimListaFamilias.sortField = "Unique ref"
        Me.PimListaFamilias.TabIndex = 3
        Me.PimListaFamilias.TipoObjeto = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        '
        'PanelBeneficios
        '
        Me.PanelBeneficios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelBeneficios.Checked = False
        Me.PanelBeneficios.Collapsable = False
        Me.PanelBeneficios.Collapsed = False
        Me.PanelBeneficios.Controls.Add(Me.Ben_Ecologico)
        Me.PanelBeneficios.Controls.Add(Me.Ben_resistenciaFuego)
        Me.PanelBeneficios.Controls.Add(Me.Ben_ResistenciaHeladas)
        Me.PanelBeneficios.Controls.Add(Me.Ben_Termico)
        Me.PanelBeneficios.Controls.Add(Me.Bnf_Estanqueidad)
        Me.PanelBeneficios.Controls.Add(Me.PimItemBeneficio5)
        Me.PanelBeneficios.Icon = Nothing
        Me.PanelBeneficios.Location = New System.Drawing.Point(13, 731)
        Me.PanelBeneficios.Name = "PanelBeneficios"
        Me.PanelBeneficios.Selectable = False
        Me.PanelBeneficios.Size = New System.Drawing.Size(740, 132)
        Me.PanelBeneficios.SubTitle = ""
        Me.PanelBeneficios.TabIndex = 94
        Me.PanelBeneficios.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelBeneficios.Title = "BENEFICIOS DE UTILIZAR ESTA MEDIANERÍA EN SU PROYECTO"
        '
        'Ben_Ecologico
        '
        Me.Ben_Ecologico.AltoTooltip = 200
        Me.Ben_Ecologico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Ecologico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Ecologico.Html = "beneficios_fuego"
        Me.Ben_Ecologico.Imagen = CType(resources.GetObject("Ben_Ecologico.Imagen"), System.Drawing.Image)
        Me.Ben_Ecologico.Location = New System.Drawing.Point(252, 28)
        Me.Ben_Ecologico.Name = "Ben_Ecologico"
        Me.Ben_Ecologico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Ecologico.TabIndex = 6
        Me.Ben_Ecologico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        Me.Ben_Ecologico.Title = "RESISTENCIA A INCENDIOS"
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
        Me.Ben_resistenciaFuego.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        Me.Ben_resistenciaFuego.Title = "AISLAMIENTO ACÚSTICO"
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
        Me.Ben_ResistenciaHeladas.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        Me.Ben_ResistenciaHeladas.Title = "SOSTENIBILIDAD"
        '
        'Ben_Termico
        '
        Me.Ben_Termico.AltoTooltip = 200
        Me.Ben_Termico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Termico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Termico.Html = "beneficios_inercia"
        Me.Ben_Termico.Imagen = CType(resources.GetObject("Ben_Termico.Imagen"), System.Drawing.Image)
        Me.Ben_Termico.Location = New System.Drawing.Point(131, 28)
        Me.Ben_Termico.Name = "Ben_Termico"
        Me.Ben_Termico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Termico.TabIndex = 2
        Me.Ben_Termico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        Me.Ben_Termico.Title = "INCERCIA TÉRMICA"
        '
        'Bnf_Estanqueidad
        '
        Me.Bnf_Estanqueidad.AltoTooltip = 170
        Me.Bnf_Estanqueidad.BackColor = System.Drawing.Color.Gainsboro
        Me.Bnf_Estanqueidad.Cursor = System.Windows.Forms.Cursors.Help
        Me.Bnf_Estanqueidad.Html = "beneficios_cargas"
        Me.Bnf_Estanqueidad.Imagen = CType(resources.GetObject("Bnf_Estanqueidad.Imagen"), System.Drawing.Image)
        Me.Bnf_Estanqueidad.Location = New System.Drawing.Point(615, 28)
        Me.Bnf_Estanqueidad.Name = "Bnf_Estanqueidad"
        Me.Bnf_Estanqueidad.Size = New System.Drawing.Size(115, 98)
        Me.Bnf_Estanqueidad.TabIndex = 1
        Me.Bnf_Estanqueidad.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        Me.Bnf_Estanqueidad.Title = "RESISTENCIA CARGAS SUSPENDIDAS"
        '
        'PimItemBeneficio5
        '
        Me.PimItemBeneficio5.AltoTooltip = 250
        Me.PimItemBeneficio5.BackColor = System.Drawing.Color.Gainsboro
        Me.PimItemBeneficio5.Cursor = System.Windows.Forms.Cursors.Help
        Me.PimItemBeneficio5.Html = "beneficios_impactos"
        Me.PimItemBeneficio5.Imagen = CType(resources.GetObject("PimItemBeneficio5.Imagen"), System.Drawing.Image)
        Me.PimItemBeneficio5.Location = New System.Drawing.Point(494, 28)
        Me.PimItemBeneficio5.Name = "PimItemBeneficio5"
        Me.PimItemBeneficio5.Size = New System.Drawing.Size(115, 98)
        Me.PimItemBeneficio5.TabIndex = 5
        Me.PimItemBeneficio5.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        Me.PimItemBeneficio5.Title = "RESISTENCIA IMPACTOS"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelFamilia.Location = New System.Drawing.Point(13, 869)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(740, 83)
        Me.PanelFamilia.TabIndex = 96
        Me.PanelFamilia.tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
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
        Me.PimGrupo1.Location = New System.Drawing.Point(13, 958)
        Me.PimGrupo1.Name = "PimGrupo1"
        Me.PimGrupo1.Selectable = False
        Me.PimGrupo1.Size = New System.Drawing.Size(740, 100)
        Me.PimGrupo1.SubTitle = ""
        Me.PimGrupo1.TabIndex = 95
        Me.PimGrupo1.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PimGrupo1.Title = "APLIQUE CERALIA EN EL PROYECTO"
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
        Me.CrearNuevo.Title = "CREAR NUEVA MEDIANERÍA"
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
        Me.Panel1.Size = New System.Drawing.Size(774, 268)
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
        Me.Btn_VerTipos.Location = New System.Drawing.Point(255, 113)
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
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_HojaPrincipal)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_HojaSecundaria)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_NumeroHojas)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_HojaPrincipal)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_HojaSecundaria)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_NumeroHojas)
        Me.PanelCumpleCaracteristicas.Icon = Nothing
        Me.PanelCumpleCaracteristicas.Location = New System.Drawing.Point(12, 143)
        Me.PanelCumpleCaracteristicas.Name = "PanelCumpleCaracteristicas"
        Me.PanelCumpleCaracteristicas.Selectable = False
        Me.PanelCumpleCaracteristicas.Size = New System.Drawing.Size(373, 122)
        Me.PanelCumpleCaracteristicas.SubTitle = ""
        Me.PanelCumpleCaracteristicas.TabIndex = 100
        Me.PanelCumpleCaracteristicas.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCaracteristicas.Title = "BUSCAR MEDIANERÍAS DEL TIPO..."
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
        Me.H_HojaPrincipal.Location = New System.Drawing.Point(5, 59)
        Me.H_HojaPrincipal.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HojaPrincipal.Name = "H_HojaPrincipal"
        Me.H_HojaPrincipal.Size = New System.Drawing.Size(114, 25)
        Me.H_HojaPrincipal.Small = True
        Me.H_HojaPrincipal.TabIndex = 101
        Me.H_HojaPrincipal.Text = "Hoja principal:"
        Me.H_HojaPrincipal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HojaPrincipal.UseVisualStyleBackColor = False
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
        Me.H_HojaSecundaria.Location = New System.Drawing.Point(5, 88)
        Me.H_HojaSecundaria.Margin = New System.Windows.Forms.Padding(0)
        Me.H_HojaSecundaria.Name = "H_HojaSecundaria"
        Me.H_HojaSecundaria.Size = New System.Drawing.Size(125, 25)
        Me.H_HojaSecundaria.Small = True
        Me.H_HojaSecundaria.TabIndex = 103
        Me.H_HojaSecundaria.Text = "Hoja secundaria:"
        Me.H_HojaSecundaria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_HojaSecundaria.UseVisualStyleBackColor = False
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
        Me.H_NumeroHojas.Location = New System.Drawing.Point(5, 30)
        Me.H_NumeroHojas.Margin = New System.Windows.Forms.Padding(0)
        Me.H_NumeroHojas.Name = "H_NumeroHojas"
        Me.H_NumeroHojas.Size = New System.Drawing.Size(101, 25)
        Me.H_NumeroHojas.Small = True
        Me.H_NumeroHojas.TabIndex = 100
        Me.H_NumeroHojas.Text = "Nº de hojas:"
        Me.H_NumeroHojas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_NumeroHojas.UseVisualStyleBackColor = False
        '
        'C_HojaPrincipal
        '
        Me.C_HojaPrincipal.DisplayMember = "1"
        Me.C_HojaPrincipal.DropDownWidth = 204
        Me.C_HojaPrincipal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_HojaPrincipal.Location = New System.Drawing.Point(134, 61)
        Me.C_HojaPrincipal.Name = "C_HojaPrincipal"
        Me.C_HojaPrincipal.Size = New System.Drawing.Size(231, 23)
        Me.C_HojaPrincipal.TabIndex = 89
        Me.C_HojaPrincipal.Text = "L.H. Pequeño Formato"
        Me.C_HojaPrincipal.ValueMember = "0"
        '
        'C_HojaSecundaria
        '
        Me.C_HojaSecundaria.DisplayMember = "1"
        Me.C_HojaSecundaria.DropDownWidth = 350
        Me.C_HojaSecundaria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_HojaSecundaria.Location = New System.Drawing.Point(134, 90)
        Me.C_HojaSecundaria.Name = "C_HojaSecundaria"
        Me.C_HojaSecundaria.Size = New System.Drawing.Size(231, 23)
        Me.C_HojaSecundaria.TabIndex = 91
        Me.C_HojaSecundaria.Text = "L.H. Pequeño Formato"
        Me.C_HojaSecundaria.ValueMember = "0"
        '
        'C_NumeroHojas
        '
        Me.C_NumeroHojas.DisplayMember = "1"
        Me.C_NumeroHojas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_NumeroHojas.Location = New System.Drawing.Point(134, 32)
        Me.C_NumeroHojas.Name = "C_NumeroHojas"
        Me.C_NumeroHojas.Size = New System.Drawing.Size(231, 23)
        Me.C_NumeroHojas.TabIndex = 87
        Me.C_NumeroHojas.Text = "1"
        Me.C_NumeroHojas.ValueMember = "0"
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
        Me.Logo.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Medianerias
        '
        'Hys_Medianerias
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
        Me.Name = "Hys_Medianerias"
        Me.Text = "Hys_Medianerias"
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
        Me.PimCteSI.ResumeLayout(False)
        Me.PimCteSI.PerformLayout()
        Me.CteSI.ResumeLayout(False)
        Me.CteSI.PerformLayout()
        Me.PanelMedianeria.ResumeLayout(False)
        Me.PanelMedianeria.PerformLayout()
        Me.PimCteHR.ResumeLayout(False)
        Me.PimCteHR.PerformLayout()
        Me.CteHR.ResumeLayout(False)
        Me.CteHR.PerformLayout()
        Me.PimCteHE.ResumeLayout(False)
        Me.PimCteHE.PerformLayout()
        Me.CteHE.ResumeLayout(False)
        Me.CteHE.PerformLayout()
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
        Me.PanelCumpleCaracteristicas.ResumeLayout(False)
        Me.PanelCumpleCaracteristicas.PerformLayout()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
