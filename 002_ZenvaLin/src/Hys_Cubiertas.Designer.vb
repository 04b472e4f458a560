Partial Class Hys_Cubiertas
    Inherits InterfaceControls.MyForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Cubiertas))
        Me.BarraEstado1 = New InterfaceControls.BarraEstado()
        Me.BandaSuperior1 = New InterfaceControls.BandaSuperior()
        Me.PanelOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelCumpleCTE = New BIMControlesPriletec.PIMGrupo()
        Me.PimGrupo2 = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSe = New System.Windows.Forms.Button()
        Me.PimPanelCTE1 = New BIMControlesPriletec.PIMPanelCTE()
        Me.PimCteHR = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHr = New System.Windows.Forms.Button()
        Me.CteHR = New BIMControlesPriletec.PIMPanelCTE()
        Me.InfoButton_ValorHR = New System.Windows.Forms.Button()
        Me.cteHR_Valor = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cteHR_Exigencia = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.InfoButton_ZonaRuido = New System.Windows.Forms.Button()
        Me.InfoButton_Indice_Ruido = New System.Windows.Forms.Button()
        Me.HR_Zona_Ruido = New System.Windows.Forms.ComboBox()
        Me.HR_Indice_Ruido = New System.Windows.Forms.ComboBox()
        Me.HR_Tipo_Edificio = New System.Windows.Forms.ComboBox()
        Me.HR_Uso = New System.Windows.Forms.ComboBox()
        Me.PimCteHE = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHe = New System.Windows.Forms.Button()
        Me.CteHE = New BIMControlesPriletec.PIMPanelCTE()
        Me.BtnZonaClimatica = New System.Windows.Forms.Button()
        Me.InfoButton_ValorHE = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cteHE_Valor = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HE_Zona = New System.Windows.Forms.ComboBox()
        Me.PimCteHS = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteHs = New System.Windows.Forms.Button()
        Me.CteHS = New BIMControlesPriletec.PIMPanelCTE()
        Me.HS_TipoCubierta = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.InfoButton_ValorHS = New System.Windows.Forms.Button()
        Me.cteHS_Valor = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cteHSPanelCubiertaInclinada = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.HS_Tipo_Teja = New System.Windows.Forms.ComboBox()
        Me.cteHSPanelCubiertaPlana = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.HS_Proteccion = New System.Windows.Forms.ComboBox()
        Me.HS_Usuario = New System.Windows.Forms.ComboBox()
        Me.HS_Uso_Cubierta = New System.Windows.Forms.ComboBox()
        Me.PimCteSI = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSi = New System.Windows.Forms.Button()
        Me.CteSI = New BIMControlesPriletec.PIMPanelCTE()
        Me.BtnPropagacionInterior = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.InfoButton_ResistenciaFuego = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cteSI_Valor = New System.Windows.Forms.Label()
        Me.InfoButton_PropagacionExterior = New System.Windows.Forms.Button()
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
        Me.H_Acabado = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Camara = New BIMControlesPriletec.PIMCheckBox()
        Me.H_PosAislante = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Soporte = New BIMControlesPriletec.PIMCheckBox()
        Me.H_Tipo = New BIMControlesPriletec.PIMCheckBox()
        Me.C_Acabado = New System.Windows.Forms.ComboBox()
        Me.C_Camara = New System.Windows.Forms.ComboBox()
        Me.C_PosAislante = New System.Windows.Forms.ComboBox()
        Me.C_Soporte = New System.Windows.Forms.ComboBox()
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
        Me.PimGrupo2.SuspendLayout()
        Me.PimCteHR.SuspendLayout()
        Me.CteHR.SuspendLayout()
        Me.PimCteHE.SuspendLayout()
        Me.CteHE.SuspendLayout()
        Me.PimCteHS.SuspendLayout()
        Me.CteHS.SuspendLayout()
        Me.cteHSPanelCubiertaInclinada.SuspendLayout()
        Me.cteHSPanelCubiertaPlana.SuspendLayout()
        Me.PimCteSI.SuspendLayout()
        Me.CteSI.SuspendLayout()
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
        Me.BarraSupForm.Titulo = "SOLUCIONES CONSTRUCTIVAS PARA CUBIERTAS DE PRILETEC"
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
        Me.BarraEstado1.PaginaWeb = "www.priletec.es"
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
        Me.BandaSuperior1.CurveMode = CType(15, InterfaceControls.BandaSuperior.CornerCurveMode)
        Me.BandaSuperior1.Descripcion = "Soluciones constructivas para cubiertas"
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
        Me.BandaSuperior1.Titulo = "CUBIERTAS DE PRILETEC"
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
        Me.PanelCumpleCTE.Controls.Add(Me.PimGrupo2)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHR)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHE)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteHS)
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSI)
        Me.PanelCumpleCTE.Icon = Nothing
        Me.PanelCumpleCTE.Location = New System.Drawing.Point(13, 3)
        Me.PanelCumpleCTE.Name = "PanelCumpleCTE"
        Me.PanelCumpleCTE.Selectable = False
        Me.PanelCumpleCTE.Size = New System.Drawing.Size(740, 416)
        Me.PanelCumpleCTE.SubTitle = ""
        Me.PanelCumpleCTE.TabIndex = 1
        Me.PanelCumpleCTE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCTE.Title = "BUSCAR CUBIERTAS PARA EL PREDIMENSIONADO SEGÚN CTE:"
        '
        'PimGrupo2
        '
        Me.PimGrupo2.Checked = False
        Me.PimGrupo2.Collapsable = False
        Me.PimGrupo2.Collapsed = False
        Me.PimGrupo2.Controls.Add(Me.BtnCteSe)
        Me.PimGrupo2.Controls.Add(Me.PimPanelCTE1)
        Me.PimGrupo2.Icon = Nothing
        Me.PimGrupo2.Location = New System.Drawing.Point(6, 376)
        Me.PimGrupo2.Name = "PimGrupo2"
        Me.PimGrupo2.Selectable = True
        Me.PimGrupo2.Size = New System.Drawing.Size(383, 35)
        Me.PimGrupo2.SubTitle = ""
        Me.PimGrupo2.TabIndex = 107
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
        Me.PimPanelCTE1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PimPanelCTE1.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SI
        Me.PimPanelCTE1.ControlValor = Nothing
        Me.PimPanelCTE1.Location = New System.Drawing.Point(5, 25)
        Me.PimPanelCTE1.Name = "PimPanelCTE1"
        Me.PimPanelCTE1.NombreValor = "SI - EI"
        Me.PimPanelCTE1.Operador = ">="
        Me.PimPanelCTE1.Size = New System.Drawing.Size(375, 5)
        Me.PimPanelCTE1.TabIndex = 104
        Me.PimPanelCTE1.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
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
        Me.PimCteHR.Size = New System.Drawing.Size(383, 232)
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
        Me.BtnCteHr.TabIndex = 105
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
        Me.CteHR.Controls.Add(Me.cteHR_Valor)
        Me.CteHR.Controls.Add(Me.Label7)
        Me.CteHR.Controls.Add(Me.cteHR_Exigencia)
        Me.CteHR.Controls.Add(Me.Label26)
        Me.CteHR.Controls.Add(Me.Label11)
        Me.CteHR.Controls.Add(Me.Label9)
        Me.CteHR.Controls.Add(Me.Label8)
        Me.CteHR.Controls.Add(Me.Label1)
        Me.CteHR.Controls.Add(Me.InfoButton_ZonaRuido)
        Me.CteHR.Controls.Add(Me.InfoButton_Indice_Ruido)
        Me.CteHR.Controls.Add(Me.HR_Zona_Ruido)
        Me.CteHR.Controls.Add(Me.HR_Indice_Ruido)
        Me.CteHR.Controls.Add(Me.HR_Tipo_Edificio)
        Me.CteHR.Controls.Add(Me.HR_Uso)
        Me.CteHR.ControlValor = Me.cteHR_Exigencia
        Me.CteHR.Location = New System.Drawing.Point(4, 25)
        Me.CteHR.Name = "CteHR"
        Me.CteHR.NombreValor = "HR-D2m,nT,Atr (dBA)"
        Me.CteHR.Operador = ">"
        Me.CteHR.Size = New System.Drawing.Size(375, 204)
        Me.CteHR.TabIndex = 8
        Me.CteHR.Tag = ""
        Me.CteHR.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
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
        Me.InfoButton_ValorHR.Location = New System.Drawing.Point(350, 177)
        Me.InfoButton_ValorHR.Name = "InfoButton_ValorHR"
        Me.InfoButton_ValorHR.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHR.TabIndex = 123
        Me.InfoButton_ValorHR.UseVisualStyleBackColor = False
        '
        'cteHR_Valor
        '
        Me.cteHR_Valor.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_Valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_Valor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_Valor.ForeColor = System.Drawing.Color.Black
        Me.cteHR_Valor.Location = New System.Drawing.Point(202, 175)
        Me.cteHR_Valor.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteHR_Valor.MinimumSize = New System.Drawing.Size(142, 23)
        Me.cteHR_Valor.Name = "cteHR_Valor"
        Me.cteHR_Valor.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_Valor.Size = New System.Drawing.Size(142, 23)
        Me.cteHR_Valor.TabIndex = 122
        Me.cteHR_Valor.Tag = "R Atr (dBA) ≥ %VALOR%"
        Me.cteHR_Valor.Text = "-"
        Me.cteHR_Valor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(141, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 121
        Me.Label7.Text = "Valor HR:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHR_Exigencia
        '
        Me.cteHR_Exigencia.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHR_Exigencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHR_Exigencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHR_Exigencia.ForeColor = System.Drawing.Color.Black
        Me.cteHR_Exigencia.Location = New System.Drawing.Point(202, 142)
        Me.cteHR_Exigencia.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteHR_Exigencia.MinimumSize = New System.Drawing.Size(142, 23)
        Me.cteHR_Exigencia.Name = "cteHR_Exigencia"
        Me.cteHR_Exigencia.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHR_Exigencia.Size = New System.Drawing.Size(142, 23)
        Me.cteHR_Exigencia.TabIndex = 120
        Me.cteHR_Exigencia.Tag = "D 2m,nT,Atr (dBA) ≥ %VALOR%"
        Me.cteHR_Exigencia.Text = "-"
        Me.cteHR_Exigencia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(120, 146)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(79, 15)
        Me.Label26.TabIndex = 119
        Me.Label26.Text = "Exigencia HR:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(63, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 15)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Zona ruido:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(104, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 15)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Uso:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(38, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 15)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "Indice ruido día:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(42, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 15)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Tipo de edificio:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoButton_ZonaRuido
        '
        Me.InfoButton_ZonaRuido.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ZonaRuido.FlatAppearance.BorderSize = 0
        Me.InfoButton_ZonaRuido.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ZonaRuido.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ZonaRuido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ZonaRuido.Image = CType(resources.GetObject("InfoButton_ZonaRuido.Image"), System.Drawing.Image)
        Me.InfoButton_ZonaRuido.Location = New System.Drawing.Point(350, 98)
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
        Me.InfoButton_Indice_Ruido.Location = New System.Drawing.Point(350, 41)
        Me.InfoButton_Indice_Ruido.Name = "InfoButton_Indice_Ruido"
        Me.InfoButton_Indice_Ruido.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_Indice_Ruido.TabIndex = 111
        Me.InfoButton_Indice_Ruido.UseVisualStyleBackColor = False
        '
        'HR_Zona_Ruido
        '
        Me.HR_Zona_Ruido.DisplayMember = "1"
        Me.HR_Zona_Ruido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HR_Zona_Ruido.Location = New System.Drawing.Point(144, 96)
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
        Me.HR_Indice_Ruido.Location = New System.Drawing.Point(144, 38)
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
        Me.HR_Tipo_Edificio.Location = New System.Drawing.Point(144, 9)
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
        Me.HR_Uso.Location = New System.Drawing.Point(144, 67)
        Me.HR_Uso.Name = "HR_Uso"
        Me.HR_Uso.Size = New System.Drawing.Size(200, 23)
        Me.HR_Uso.TabIndex = 90
        Me.HR_Uso.Tag = "USO HABITACIÓN"
        Me.HR_Uso.ValueMember = "0"
        '
        'PimCteHE
        '
        Me.PimCteHE.Checked = False
        Me.PimCteHE.Collapsable = False
        Me.PimCteHE.Collapsed = False
        Me.PimCteHE.Controls.Add(Me.BtnCteHe)
        Me.PimCteHE.Controls.Add(Me.CteHE)
        Me.PimCteHE.Icon = Nothing
        Me.PimCteHE.Location = New System.Drawing.Point(6, 263)
        Me.PimCteHE.Name = "PimCteHE"
        Me.PimCteHE.Selectable = True
        Me.PimCteHE.Size = New System.Drawing.Size(383, 111)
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
        Me.BtnCteHe.Location = New System.Drawing.Point(345, 2)
        Me.BtnCteHe.Name = "BtnCteHe"
        Me.BtnCteHe.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHe.TabIndex = 106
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
        Me.CteHE.Controls.Add(Me.Label12)
        Me.CteHE.Controls.Add(Me.cteHE_Valor)
        Me.CteHE.Controls.Add(Me.Label10)
        Me.CteHE.Controls.Add(Me.HE_Zona)
        Me.CteHE.ControlValor = Me.cteHE_Valor
        Me.CteHE.Location = New System.Drawing.Point(6, 25)
        Me.CteHE.Name = "CteHE"
        Me.CteHE.NombreValor = "DATO 'U'"
        Me.CteHE.Operador = ">="
        Me.CteHE.Size = New System.Drawing.Size(373, 82)
        Me.CteHE.TabIndex = 3
        Me.CteHE.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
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
        Me.BtnZonaClimatica.Location = New System.Drawing.Point(347, 12)
        Me.BtnZonaClimatica.Name = "BtnZonaClimatica"
        Me.BtnZonaClimatica.Size = New System.Drawing.Size(23, 24)
        Me.BtnZonaClimatica.TabIndex = 122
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
        Me.InfoButton_ValorHE.Location = New System.Drawing.Point(348, 45)
        Me.InfoButton_ValorHE.Name = "InfoButton_ValorHE"
        Me.InfoButton_ValorHE.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHE.TabIndex = 121
        Me.InfoButton_ValorHE.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(46, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 15)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "Zona climática:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHE_Valor
        '
        Me.cteHE_Valor.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHE_Valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHE_Valor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHE_Valor.ForeColor = System.Drawing.Color.Black
        Me.cteHE_Valor.Location = New System.Drawing.Point(200, 43)
        Me.cteHE_Valor.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteHE_Valor.MinimumSize = New System.Drawing.Size(142, 23)
        Me.cteHE_Valor.Name = "cteHE_Valor"
        Me.cteHE_Valor.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHE_Valor.Size = New System.Drawing.Size(142, 23)
        Me.cteHE_Valor.TabIndex = 116
        Me.cteHE_Valor.Tag = "U (W/m²K) ≤ %VALOR%"
        Me.cteHE_Valor.Text = "-"
        Me.cteHE_Valor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(139, 47)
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
        Me.HE_Zona.Location = New System.Drawing.Point(142, 13)
        Me.HE_Zona.Name = "HE_Zona"
        Me.HE_Zona.Size = New System.Drawing.Size(200, 23)
        Me.HE_Zona.TabIndex = 86
        Me.HE_Zona.Tag = "ZONA"
        Me.HE_Zona.ValueMember = "0"
        '
        'PimCteHS
        '
        Me.PimCteHS.Checked = False
        Me.PimCteHS.Collapsable = False
        Me.PimCteHS.Collapsed = False
        Me.PimCteHS.Controls.Add(Me.BtnCteHs)
        Me.PimCteHS.Controls.Add(Me.CteHS)
        Me.PimCteHS.Icon = Nothing
        Me.PimCteHS.Location = New System.Drawing.Point(395, 175)
        Me.PimCteHS.Name = "PimCteHS"
        Me.PimCteHS.Selectable = True
        Me.PimCteHS.Size = New System.Drawing.Size(338, 236)
        Me.PimCteHS.SubTitle = ""
        Me.PimCteHS.TabIndex = 5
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
        Me.BtnCteHs.Location = New System.Drawing.Point(301, 2)
        Me.BtnCteHs.Name = "BtnCteHs"
        Me.BtnCteHs.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteHs.TabIndex = 107
        Me.BtnCteHs.Text = "VER"
        Me.BtnCteHs.UseVisualStyleBackColor = False
        '
        'CteHS
        '
        Me.CteHS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteHS.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.HS
        Me.CteHS.Controls.Add(Me.HS_TipoCubierta)
        Me.CteHS.Controls.Add(Me.Label16)
        Me.CteHS.Controls.Add(Me.InfoButton_ValorHS)
        Me.CteHS.Controls.Add(Me.cteHS_Valor)
        Me.CteHS.Controls.Add(Me.Label13)
        Me.CteHS.Controls.Add(Me.cteHSPanelCubiertaInclinada)
        Me.CteHS.Controls.Add(Me.cteHSPanelCubiertaPlana)
        Me.CteHS.ControlValor = Me.cteHS_Valor
        Me.CteHS.Location = New System.Drawing.Point(5, 25)
        Me.CteHS.Name = "CteHS"
        Me.CteHS.NombreValor = "Pendiente mínima en %"
        Me.CteHS.Operador = "="
        Me.CteHS.Size = New System.Drawing.Size(330, 208)
        Me.CteHS.TabIndex = 104
        Me.CteHS.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        Me.CteHS.Value = Nothing
        '
        'HS_TipoCubierta
        '
        Me.HS_TipoCubierta.DisplayMember = "1"
        Me.HS_TipoCubierta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_TipoCubierta.Items.AddRange(New Object() {"INCLINADA", "PLANA"})
        Me.HS_TipoCubierta.Location = New System.Drawing.Point(129, 9)
        Me.HS_TipoCubierta.Name = "HS_TipoCubierta"
        Me.HS_TipoCubierta.Size = New System.Drawing.Size(167, 23)
        Me.HS_TipoCubierta.TabIndex = 125
        Me.HS_TipoCubierta.Text = "INCLINADA"
        Me.HS_TipoCubierta.ValueMember = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(89, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 15)
        Me.Label16.TabIndex = 120
        Me.Label16.Text = "Tipo:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoButton_ValorHS
        '
        Me.InfoButton_ValorHS.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHS.FlatAppearance.BorderSize = 0
        Me.InfoButton_ValorHS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ValorHS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ValorHS.Image = CType(resources.GetObject("InfoButton_ValorHS.Image"), System.Drawing.Image)
        Me.InfoButton_ValorHS.Location = New System.Drawing.Point(302, 184)
        Me.InfoButton_ValorHS.Name = "InfoButton_ValorHS"
        Me.InfoButton_ValorHS.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ValorHS.TabIndex = 124
        Me.InfoButton_ValorHS.UseVisualStyleBackColor = False
        '
        'cteHS_Valor
        '
        Me.cteHS_Valor.BackColor = System.Drawing.Color.Gainsboro
        Me.cteHS_Valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteHS_Valor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteHS_Valor.ForeColor = System.Drawing.Color.Black
        Me.cteHS_Valor.Location = New System.Drawing.Point(129, 179)
        Me.cteHS_Valor.Name = "cteHS_Valor"
        Me.cteHS_Valor.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteHS_Valor.Size = New System.Drawing.Size(167, 23)
        Me.cteHS_Valor.TabIndex = 123
        Me.cteHS_Valor.Tag = "Pendiente mínima: %VALOR%"
        Me.cteHS_Valor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(69, 183)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 15)
        Me.Label13.TabIndex = 122
        Me.Label13.Text = "Valor HS:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteHSPanelCubiertaInclinada
        '
        Me.cteHSPanelCubiertaInclinada.Controls.Add(Me.Label20)
        Me.cteHSPanelCubiertaInclinada.Controls.Add(Me.HS_Tipo_Teja)
        Me.cteHSPanelCubiertaInclinada.Location = New System.Drawing.Point(17, 131)
        Me.cteHSPanelCubiertaInclinada.Name = "cteHSPanelCubiertaInclinada"
        Me.cteHSPanelCubiertaInclinada.Size = New System.Drawing.Size(305, 29)
        Me.cteHSPanelCubiertaInclinada.TabIndex = 121
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(34, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 15)
        Me.Label20.TabIndex = 128
        Me.Label20.Text = "Tipo de teja:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HS_Tipo_Teja
        '
        Me.HS_Tipo_Teja.DisplayMember = "1"
        Me.HS_Tipo_Teja.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_Tipo_Teja.Location = New System.Drawing.Point(112, 2)
        Me.HS_Tipo_Teja.Name = "HS_Tipo_Teja"
        Me.HS_Tipo_Teja.Size = New System.Drawing.Size(167, 23)
        Me.HS_Tipo_Teja.TabIndex = 117
        Me.HS_Tipo_Teja.Tag = "PROTECCIÓN"
        Me.HS_Tipo_Teja.ValueMember = "0"
        '
        'cteHSPanelCubiertaPlana
        '
        Me.cteHSPanelCubiertaPlana.Controls.Add(Me.Label19)
        Me.cteHSPanelCubiertaPlana.Controls.Add(Me.Label18)
        Me.cteHSPanelCubiertaPlana.Controls.Add(Me.Label17)
        Me.cteHSPanelCubiertaPlana.Controls.Add(Me.HS_Proteccion)
        Me.cteHSPanelCubiertaPlana.Controls.Add(Me.HS_Usuario)
        Me.cteHSPanelCubiertaPlana.Controls.Add(Me.HS_Uso_Cubierta)
        Me.cteHSPanelCubiertaPlana.Location = New System.Drawing.Point(17, 38)
        Me.cteHSPanelCubiertaPlana.Name = "cteHSPanelCubiertaPlana"
        Me.cteHSPanelCubiertaPlana.Size = New System.Drawing.Size(305, 87)
        Me.cteHSPanelCubiertaPlana.TabIndex = 120
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(39, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 15)
        Me.Label19.TabIndex = 127
        Me.Label19.Text = "Protección:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(56, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 15)
        Me.Label18.TabIndex = 126
        Me.Label18.Text = "Usuario:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(30, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 15)
        Me.Label17.TabIndex = 125
        Me.Label17.Text = "Uso cubierta:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HS_Proteccion
        '
        Me.HS_Proteccion.DisplayMember = "1"
        Me.HS_Proteccion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_Proteccion.Location = New System.Drawing.Point(112, 60)
        Me.HS_Proteccion.Name = "HS_Proteccion"
        Me.HS_Proteccion.Size = New System.Drawing.Size(167, 23)
        Me.HS_Proteccion.TabIndex = 121
        Me.HS_Proteccion.Tag = "PROTECCIÓN"
        Me.HS_Proteccion.ValueMember = "0"
        '
        'HS_Usuario
        '
        Me.HS_Usuario.DisplayMember = "1"
        Me.HS_Usuario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_Usuario.Location = New System.Drawing.Point(112, 31)
        Me.HS_Usuario.Name = "HS_Usuario"
        Me.HS_Usuario.Size = New System.Drawing.Size(167, 23)
        Me.HS_Usuario.TabIndex = 119
        Me.HS_Usuario.Tag = "USUARIO"
        Me.HS_Usuario.ValueMember = "0"
        '
        'HS_Uso_Cubierta
        '
        Me.HS_Uso_Cubierta.DisplayMember = "1"
        Me.HS_Uso_Cubierta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HS_Uso_Cubierta.Location = New System.Drawing.Point(112, 2)
        Me.HS_Uso_Cubierta.Name = "HS_Uso_Cubierta"
        Me.HS_Uso_Cubierta.Size = New System.Drawing.Size(167, 23)
        Me.HS_Uso_Cubierta.TabIndex = 117
        Me.HS_Uso_Cubierta.Tag = "USO CUBIERTA"
        Me.HS_Uso_Cubierta.ValueMember = "0"
        '
        'PimCteSI
        '
        Me.PimCteSI.Checked = False
        Me.PimCteSI.Collapsable = False
        Me.PimCteSI.Collapsed = False
        Me.PimCteSI.Controls.Add(Me.BtnCteSi)
        Me.PimCteSI.Controls.Add(Me.CteSI)
        Me.PimCteSI.Icon = Nothing
        Me.PimCteSI.Location = New System.Drawing.Point(395, 26)
        Me.PimCteSI.Name = "PimCteSI"
        Me.PimCteSI.Selectable = True
        Me.PimCteSI.Size = New System.Drawing.Size(338, 145)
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
        Me.BtnCteSi.Location = New System.Drawing.Point(301, 2)
        Me.BtnCteSi.Name = "BtnCteSi"
        Me.BtnCteSi.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSi.TabIndex = 106
        Me.BtnCteSi.Text = "VER"
        Me.BtnCteSi.UseVisualStyleBackColor = False
        '
        'CteSI
        '
        Me.CteSI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CteSI.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SI
        Me.CteSI.Controls.Add(Me.BtnPropagacionInterior)
        Me.CteSI.Controls.Add(Me.Label21)
        Me.CteSI.Controls.Add(Me.InfoButton_ResistenciaFuego)
        Me.CteSI.Controls.Add(Me.Label24)
        Me.CteSI.Controls.Add(Me.Label23)
        Me.CteSI.Controls.Add(Me.Label14)
        Me.CteSI.Controls.Add(Me.cteSI_Valor)
        Me.CteSI.Controls.Add(Me.InfoButton_PropagacionExterior)
        Me.CteSI.ControlValor = Me.cteSI_Valor
        Me.CteSI.Location = New System.Drawing.Point(5, 25)
        Me.CteSI.Name = "CteSI"
        Me.CteSI.NombreValor = "SI - EI"
        Me.CteSI.Operador = ">="
        Me.CteSI.Size = New System.Drawing.Size(330, 117)
        Me.CteSI.TabIndex = 104
        Me.CteSI.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        Me.CteSI.Value = Nothing
        '
        'BtnPropagacionInterior
        '
        Me.BtnPropagacionInterior.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnPropagacionInterior.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPropagacionInterior.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnPropagacionInterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnPropagacionInterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPropagacionInterior.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BtnPropagacionInterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPropagacionInterior.Location = New System.Drawing.Point(302, 61)
        Me.BtnPropagacionInterior.Name = "BtnPropagacionInterior"
        Me.BtnPropagacionInterior.Size = New System.Drawing.Size(23, 24)
        Me.BtnPropagacionInterior.TabIndex = 132
        Me.BtnPropagacionInterior.Text = "i"
        Me.BtnPropagacionInterior.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(108, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 15)
        Me.Label21.TabIndex = 131
        Me.Label21.Text = "Valor SI:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoButton_ResistenciaFuego
        '
        Me.InfoButton_ResistenciaFuego.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ResistenciaFuego.FlatAppearance.BorderSize = 0
        Me.InfoButton_ResistenciaFuego.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ResistenciaFuego.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_ResistenciaFuego.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_ResistenciaFuego.Image = CType(resources.GetObject("InfoButton_ResistenciaFuego.Image"), System.Drawing.Image)
        Me.InfoButton_ResistenciaFuego.Location = New System.Drawing.Point(304, 93)
        Me.InfoButton_ResistenciaFuego.Name = "InfoButton_ResistenciaFuego"
        Me.InfoButton_ResistenciaFuego.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_ResistenciaFuego.TabIndex = 130
        Me.InfoButton_ResistenciaFuego.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(37, 95)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(258, 15)
        Me.Label24.TabIndex = 128
        Me.Label24.Text = "Resistencia al fuego de la estructura ...................."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(37, 66)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(259, 15)
        Me.Label23.TabIndex = 127
        Me.Label23.Text = "Propagación interior ..............................................."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(37, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 15)
        Me.Label14.TabIndex = 125
        Me.Label14.Text = "Propagación exterior:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteSI_Valor
        '
        Me.cteSI_Valor.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSI_Valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSI_Valor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSI_Valor.ForeColor = System.Drawing.Color.Black
        Me.cteSI_Valor.Location = New System.Drawing.Point(162, 33)
        Me.cteSI_Valor.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteSI_Valor.MinimumSize = New System.Drawing.Size(134, 23)
        Me.cteSI_Valor.Name = "cteSI_Valor"
        Me.cteSI_Valor.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSI_Valor.Size = New System.Drawing.Size(134, 23)
        Me.cteSI_Valor.TabIndex = 124
        Me.cteSI_Valor.Tag = "EI (min) ≥ %VALOR%"
        Me.cteSI_Valor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoButton_PropagacionExterior
        '
        Me.InfoButton_PropagacionExterior.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatAppearance.BorderSize = 0
        Me.InfoButton_PropagacionExterior.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_PropagacionExterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_PropagacionExterior.Image = CType(resources.GetObject("InfoButton_PropagacionExterior.Image"), System.Drawing.Image)
        Me.InfoButton_PropagacionExterior.Location = New System.Drawing.Point(304, 35)
        Me.InfoButton_PropagacionExterior.Name = "InfoButton_PropagacionExterior"
        Me.InfoButton_PropagacionExterior.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_PropagacionExterior.TabIndex = 116
        Me.InfoButton_PropagacionExterior.UseVisualStyleBackColor = False
        '
        'PanelCumpleUsuario
        '
        Me.PanelCumpleUsuario.Checked = False
        Me.PanelCumpleUsuario.Collapsable = False
        Me.PanelCumpleUsuario.Collapsed = False
        Me.PanelCumpleUsuario.Controls.Add(Me.PanelFiltros)
        Me.PanelCumpleUsuario.Icon = Nothing
        Me.PanelCumpleUsuario.Location = New System.Drawing.Point(13, 425)
        Me.PanelCumpleUsuario.Name = "PanelCumpleUsuario"
        Me.PanelCumpleUsuario.Selectable = False
        Me.PanelCumpleUsuario.Size = New System.Drawing.Size(740, 168)
        Me.PanelCumpleUsuario.SubTitle = ""
        Me.PanelCumpleUsuario.TabIndex = 2
        Me.PanelCumpleUsuario.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleUsuario.Title = "BUSCAR CUBIERTAS QUE CUMPLAN LAS SIGUIENTES PRESTACIONES:"
        '
        'PanelFiltros
        '
        Me.PanelFiltros.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.PanelListado.Location = New System.Drawing.Point(13, 599)
        Me.PanelListado.Name = "PanelListado"
        Me.PanelListado.Selectable = False
        Me.PanelListado.Size = New System.Drawing.Size(740, 246)
        Me.PanelListado.SubTitle = "14 cubiertas encontradas."
        Me.PanelListado.TabIndex = 3
        Me.PanelListado.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelListado.Title = "LAS CUBIERTAS QUE CUMPLEN LOS CRITERIOS SON:"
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
        Me.ButtonLeyendaFamilias.TabIndex = 152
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
        Me.PimListaFamilias.sortField = "NAME"
        Me.PimListaFamilias.TabIndex = 3
        Me.PimListaFamilias.TipoObjeto = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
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
        Me.PanelBeneficios.Location = New System.Drawing.Point(13, 851)
        Me.PanelBeneficios.Name = "PanelBeneficios"
        Me.PanelBeneficios.Selectable = False
        Me.PanelBeneficios.Size = New System.Drawing.Size(740, 132)
        Me.PanelBeneficios.SubTitle = ""
        Me.PanelBeneficios.TabIndex = 94
        Me.PanelBeneficios.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelBeneficios.Title = "BENEFICIOS DE UTILIZAR ESTA CUBIERTA EN SU PROYECTO"
        '
        'Ben_Ecologico
        '
        Me.Ben_Ecologico.AltoTooltip = 300
        Me.Ben_Ecologico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Ecologico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Ecologico.Html = "beneficios_cubierta_microventilada"
        Me.Ben_Ecologico.Imagen = CType(resources.GetObject("Ben_Ecologico.Imagen"), System.Drawing.Image)
        Me.Ben_Ecologico.Location = New System.Drawing.Point(615, 28)
        Me.Ben_Ecologico.Name = "Ben_Ecologico"
        Me.Ben_Ecologico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Ecologico.TabIndex = 6
        Me.Ben_Ecologico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        Me.Ben_Ecologico.Title = "CUBIERTA MICROVENTILADA"
        '
        'Ben_resistenciaFuego
        '
        Me.Ben_resistenciaFuego.AltoTooltip = 280
        Me.Ben_resistenciaFuego.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_resistenciaFuego.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_resistenciaFuego.Html = "beneficios_mantenimiento"
        Me.Ben_resistenciaFuego.Imagen = CType(resources.GetObject("Ben_resistenciaFuego.Imagen"), System.Drawing.Image)
        Me.Ben_resistenciaFuego.Location = New System.Drawing.Point(373, 28)
        Me.Ben_resistenciaFuego.Name = "Ben_resistenciaFuego"
        Me.Ben_resistenciaFuego.Size = New System.Drawing.Size(115, 98)
        Me.Ben_resistenciaFuego.TabIndex = 4
        Me.Ben_resistenciaFuego.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        Me.Ben_resistenciaFuego.Title = "MANTENIMIENTO   Y DURABILIDAD"
        '
        'Ben_ResistenciaHeladas
        '
        Me.Ben_ResistenciaHeladas.AltoTooltip = 200
        Me.Ben_ResistenciaHeladas.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_ResistenciaHeladas.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_ResistenciaHeladas.Html = "beneficios_sostenibilidad"
        Me.Ben_ResistenciaHeladas.Imagen = CType(resources.GetObject("Ben_ResistenciaHeladas.Imagen"), System.Drawing.Image)
        Me.Ben_ResistenciaHeladas.Location = New System.Drawing.Point(252, 28)
        Me.Ben_ResistenciaHeladas.Name = "Ben_ResistenciaHeladas"
        Me.Ben_ResistenciaHeladas.Size = New System.Drawing.Size(115, 98)
        Me.Ben_ResistenciaHeladas.TabIndex = 3
        Me.Ben_ResistenciaHeladas.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        Me.Ben_ResistenciaHeladas.Title = "SOSTENIBLE SALUDABLE"
        '
        'Ben_Termico
        '
        Me.Ben_Termico.AltoTooltip = 280
        Me.Ben_Termico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Termico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Termico.Html = "beneficios_eficiencia"
        Me.Ben_Termico.Imagen = CType(resources.GetObject("Ben_Termico.Imagen"), System.Drawing.Image)
        Me.Ben_Termico.Location = New System.Drawing.Point(131, 28)
        Me.Ben_Termico.Name = "Ben_Termico"
        Me.Ben_Termico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Termico.TabIndex = 2
        Me.Ben_Termico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        Me.Ben_Termico.Title = "EFICIENCIA ENERGÉTICA"
        '
        'Bnf_Estanqueidad
        '
        Me.Bnf_Estanqueidad.AltoTooltip = 310
        Me.Bnf_Estanqueidad.BackColor = System.Drawing.Color.Gainsboro
        Me.Bnf_Estanqueidad.Cursor = System.Windows.Forms.Cursors.Help
        Me.Bnf_Estanqueidad.Html = "beneficios_diseño"
        Me.Bnf_Estanqueidad.Imagen = CType(resources.GetObject("Bnf_Estanqueidad.Imagen"), System.Drawing.Image)
        Me.Bnf_Estanqueidad.Location = New System.Drawing.Point(10, 28)
        Me.Bnf_Estanqueidad.Name = "Bnf_Estanqueidad"
        Me.Bnf_Estanqueidad.Size = New System.Drawing.Size(115, 98)
        Me.Bnf_Estanqueidad.TabIndex = 1
        Me.Bnf_Estanqueidad.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        Me.Bnf_Estanqueidad.Title = "DISEÑO Y ACABADO"
        '
        'PimItemBeneficio5
        '
        Me.PimItemBeneficio5.AltoTooltip = 270
        Me.PimItemBeneficio5.BackColor = System.Drawing.Color.Gainsboro
        Me.PimItemBeneficio5.Cursor = System.Windows.Forms.Cursors.Help
        Me.PimItemBeneficio5.Html = "beneficios_confort"
        Me.PimItemBeneficio5.Imagen = CType(resources.GetObject("PimItemBeneficio5.Imagen"), System.Drawing.Image)
        Me.PimItemBeneficio5.Location = New System.Drawing.Point(494, 28)
        Me.PimItemBeneficio5.Name = "PimItemBeneficio5"
        Me.PimItemBeneficio5.Size = New System.Drawing.Size(115, 98)
        Me.PimItemBeneficio5.TabIndex = 5
        Me.PimItemBeneficio5.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        Me.PimItemBeneficio5.Title = "CONFORT Y HABITABILIDAD"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelFamilia.Location = New System.Drawing.Point(13, 989)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(740, 83)
        Me.PanelFamilia.TabIndex = 96
        Me.PanelFamilia.tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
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
        Me.PimGrupo1.Location = New System.Drawing.Point(13, 1078)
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
        Me.CrearNuevo.Title = "CREAR NUEVA CUBIERTA"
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
        Me.Btn_VerTipos.Location = New System.Drawing.Point(255, 57)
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
        Me.Leyenda.Location = New System.Drawing.Point(666, 232)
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
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Acabado)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Camara)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_PosAislante)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Soporte)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Tipo)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Acabado)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Camara)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_PosAislante)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Soporte)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Tipo)
        Me.PanelCumpleCaracteristicas.Icon = Nothing
        Me.PanelCumpleCaracteristicas.Location = New System.Drawing.Point(12, 87)
        Me.PanelCumpleCaracteristicas.Name = "PanelCumpleCaracteristicas"
        Me.PanelCumpleCaracteristicas.Selectable = False
        Me.PanelCumpleCaracteristicas.Size = New System.Drawing.Size(373, 179)
        Me.PanelCumpleCaracteristicas.SubTitle = ""
        Me.PanelCumpleCaracteristicas.TabIndex = 100
        Me.PanelCumpleCaracteristicas.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCaracteristicas.Title = "BUSCAR CUBIERTAS DEL TIPO:"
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
        Me.H_Acabado.Location = New System.Drawing.Point(5, 59)
        Me.H_Acabado.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Acabado.Name = "H_Acabado"
        Me.H_Acabado.Size = New System.Drawing.Size(87, 25)
        Me.H_Acabado.Small = True
        Me.H_Acabado.TabIndex = 101
        Me.H_Acabado.Text = "Acabado:"
        Me.H_Acabado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Acabado.UseVisualStyleBackColor = False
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
        Me.H_Camara.Location = New System.Drawing.Point(5, 117)
        Me.H_Camara.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Camara.Name = "H_Camara"
        Me.H_Camara.Size = New System.Drawing.Size(81, 25)
        Me.H_Camara.Small = True
        Me.H_Camara.TabIndex = 102
        Me.H_Camara.Text = "Cámara:"
        Me.H_Camara.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Camara.UseVisualStyleBackColor = False
        '
        'H_PosAislante
        '
        Me.H_PosAislante.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_PosAislante.AutoSize = True
        Me.H_PosAislante.BackColor = System.Drawing.Color.Transparent
        Me.H_PosAislante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_PosAislante.FlatAppearance.BorderSize = 0
        Me.H_PosAislante.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_PosAislante.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_PosAislante.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_PosAislante.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_PosAislante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_PosAislante.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_PosAislante.Image = CType(resources.GetObject("H_PosAislante.Image"), System.Drawing.Image)
        Me.H_PosAislante.Location = New System.Drawing.Point(5, 146)
        Me.H_PosAislante.Margin = New System.Windows.Forms.Padding(0)
        Me.H_PosAislante.Name = "H_PosAislante"
        Me.H_PosAislante.Size = New System.Drawing.Size(128, 25)
        Me.H_PosAislante.Small = True
        Me.H_PosAislante.TabIndex = 104
        Me.H_PosAislante.Text = "Posición aislante:"
        Me.H_PosAislante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_PosAislante.UseVisualStyleBackColor = False
        '
        'H_Soporte
        '
        Me.H_Soporte.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Soporte.AutoSize = True
        Me.H_Soporte.BackColor = System.Drawing.Color.Transparent
        Me.H_Soporte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Soporte.FlatAppearance.BorderSize = 0
        Me.H_Soporte.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Soporte.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Soporte.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Soporte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Soporte.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Soporte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Soporte.Image = CType(resources.GetObject("H_Soporte.Image"), System.Drawing.Image)
        Me.H_Soporte.Location = New System.Drawing.Point(5, 88)
        Me.H_Soporte.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Soporte.Name = "H_Soporte"
        Me.H_Soporte.Size = New System.Drawing.Size(81, 25)
        Me.H_Soporte.Small = True
        Me.H_Soporte.TabIndex = 103
        Me.H_Soporte.Text = "Soporte:"
        Me.H_Soporte.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Soporte.UseVisualStyleBackColor = False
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
        Me.H_Tipo.Size = New System.Drawing.Size(63, 25)
        Me.H_Tipo.Small = True
        Me.H_Tipo.TabIndex = 100
        Me.H_Tipo.Text = "Tipo:"
        Me.H_Tipo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Tipo.UseVisualStyleBackColor = False
        '
        'C_Acabado
        '
        Me.C_Acabado.DisplayMember = "1"
        Me.C_Acabado.DropDownWidth = 204
        Me.C_Acabado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Acabado.Items.AddRange(New Object() {"AUTOPROTEGIDA", "TEJADO SOBRE DOBLE TABLERO", "PAVIMENTO FIJO", "TEJADO SOBRE TABLERO SENCILLO", "TEJADO"})
        Me.C_Acabado.Location = New System.Drawing.Point(134, 61)
        Me.C_Acabado.Name = "C_Acabado"
        Me.C_Acabado.Size = New System.Drawing.Size(231, 23)
        Me.C_Acabado.TabIndex = 89
        Me.C_Acabado.Text = "AUTOPROTEGIDA"
        Me.C_Acabado.ValueMember = "0"
        '
        'C_Camara
        '
        Me.C_Camara.DisplayMember = "1"
        Me.C_Camara.DropDownWidth = 204
        Me.C_Camara.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Camara.Items.AddRange(New Object() {"VENTILADA", "NO VENTILADA O CON CÁMARA SIN VENTILAR"})
        Me.C_Camara.Location = New System.Drawing.Point(134, 119)
        Me.C_Camara.Name = "C_Camara"
        Me.C_Camara.Size = New System.Drawing.Size(231, 23)
        Me.C_Camara.TabIndex = 93
        Me.C_Camara.Text = "VENTILADA"
        Me.C_Camara.ValueMember = "0"
        '
        'C_PosAislante
        '
        Me.C_PosAislante.DisplayMember = "1"
        Me.C_PosAislante.DropDownWidth = 204
        Me.C_PosAislante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_PosAislante.FormattingEnabled = True
        Me.C_PosAislante.Items.AddRange(New Object() {"UNIDIRECCIONAL", "RETICULAR", "NO PROCEDE"})
        Me.C_PosAislante.Location = New System.Drawing.Point(134, 148)
        Me.C_PosAislante.Name = "C_PosAislante"
        Me.C_PosAislante.Size = New System.Drawing.Size(231, 23)
        Me.C_PosAislante.TabIndex = 95
        Me.C_PosAislante.Text = "UNIDIRECCIONAL"
        Me.C_PosAislante.ValueMember = "0"
        '
        'C_Soporte
        '
        Me.C_Soporte.DisplayMember = "1"
        Me.C_Soporte.DropDownWidth = 350
        Me.C_Soporte.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Soporte.Items.AddRange(New Object() {"CON TABLERO CERÁMICO", "SOPORTE RESISTENTE HORIZONTAL", "SOPORTE RESISTENTE INCLINADO"})
        Me.C_Soporte.Location = New System.Drawing.Point(134, 90)
        Me.C_Soporte.Name = "C_Soporte"
        Me.C_Soporte.Size = New System.Drawing.Size(231, 23)
        Me.C_Soporte.TabIndex = 91
        Me.C_Soporte.Text = "CON TABLERO CERÁMICO"
        Me.C_Soporte.ValueMember = "0"
        '
        'C_Tipo
        '
        Me.C_Tipo.DisplayMember = "1"
        Me.C_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Tipo.Items.AddRange(New Object() {"INCLINADA", "PLANA"})
        Me.C_Tipo.Location = New System.Drawing.Point(134, 32)
        Me.C_Tipo.Name = "C_Tipo"
        Me.C_Tipo.Size = New System.Drawing.Size(231, 23)
        Me.C_Tipo.TabIndex = 87
        Me.C_Tipo.Text = "INCLINADA"
        Me.C_Tipo.ValueMember = "0"
        '
        'TextoSin
        '
        Me.TextoSin.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoSin.Location = New System.Drawing.Point(395, 8)
        Me.TextoSin.Name = "TextoSin"
        Me.TextoSin.Size = New System.Drawing.Size(365, 254)
        Me.TextoSin.TabIndex = 103
        Me.TextoSin.Text = "No disponible"
        Me.TextoSin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Imagen
        '
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(392, 5)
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
        Me.Logo.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        '
        'Hys_Cubiertas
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
        Me.Name = "Hys_Cubiertas"
        Me.Text = "Hys_Cubiertas"
        Me.Controls.SetChildIndex(Me.PanelOpciones, 0)
        Me.Controls.SetChildIndex(Me.BandaSuperior1, 0)
        Me.Controls.SetChildIndex(Me.BarraEstado1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.Logo, 0)
        Me.Controls.SetChildIndex(Me.BtnAceptar, 0)
        Me.Controls.SetChildIndex(Me.BtnAtras, 0)
        Me.Controls.SetChildIndex(Me.BarraSupForm, 0)
        Me.PanelOpciones.ResumeLayout(False)
        Me.PanelCumpleCTE.ResumeLayout(False)
        Me.PanelCumpleCTE.PerformLayout()
        Me.PimGrupo2.ResumeLayout(False)
        Me.PimGrupo2.PerformLayout()
        Me.PimCteHR.ResumeLayout(False)
        Me.PimCteHR.PerformLayout()
        Me.CteHR.ResumeLayout(False)
        Me.CteHR.PerformLayout()
        Me.PimCteHE.ResumeLayout(False)
        Me.PimCteHE.PerformLayout()
        Me.CteHE.ResumeLayout(False)
        Me.CteHE.PerformLayout()
        Me.PimCteHS.ResumeLayout(False)
        Me.PimCteHS.PerformLayout()
        Me.CteHS.ResumeLayout(False)
        Me.CteHS.PerformLayout()
        Me.cteHSPanelCubiertaInclinada.ResumeLayout(False)
        Me.cteHSPanelCubiertaInclinada.PerformLayout()
        Me.cteHSPanelCubiertaPlana.ResumeLayout(False)
        Me.cteHSPanelCubiertaPlana.PerformLayout()
        Me.PimCteSI.ResumeLayout(False)
        Me.PimCteSI.PerformLayout()
        Me.CteSI.ResumeLayout(False)
        Me.CteSI.PerformLayout()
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
