<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hys_Adoquines
    Inherits InterfaceControls.MyForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Adoquines))
        Me.BarraEstado1 = New InterfaceControls.BarraEstado()
        Me.BandaSuperior1 = New InterfaceControls.BandaSuperior()
        Me.PanelOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelCumpleCTE = New BIMControlesPriletec.PIMGrupo()
        Me.PimCteSua = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCteSua = New System.Windows.Forms.Button()
        Me.CteSUA = New BIMControlesPriletec.PIMPanelCTE()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SUA_CaracteristicasSuelo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cteSUA_ValorSUA = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SUA_LocalizacionSuelo = New System.Windows.Forms.ComboBox()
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
        Me.InfoButton_Color = New System.Windows.Forms.Button()
        Me.BtnTipoAparejo = New System.Windows.Forms.Button()
        Me.ImagenAdoquin = New System.Windows.Forms.PictureBox()
        Me.H_Color = New BIMControlesPriletec.PIMCheckBox()
        Me.C_Color = New System.Windows.Forms.ComboBox()
        Me.H_Aparejo = New BIMControlesPriletec.PIMCheckBox()
        Me.C_Aparejo = New System.Windows.Forms.ComboBox()
        Me.InfoButton_TipoPavimento = New System.Windows.Forms.Button()
        Me.H_Tipo = New BIMControlesPriletec.PIMCheckBox()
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
        Me.PimCteSua.SuspendLayout()
        Me.CteSUA.SuspendLayout()
        Me.PanelListado.SuspendLayout()
        Me.PanelBeneficios.SuspendLayout()
        Me.PimGrupo1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelCumpleCaracteristicas.SuspendLayout()
        CType(Me.ImagenAdoquin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarraSupForm
        '
        Me.BarraSupForm.Location = New System.Drawing.Point(120, 0)
        Me.BarraSupForm.Size = New System.Drawing.Size(777, 28)
        Me.BarraSupForm.Titulo = "SOLUCIONES CONSTRUCTIVAS PARA ADOQUINES DE CERAMIA"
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
        Me.BarraEstado1.PaginaWeb = "www.ceramia.example"
        Me.BarraEstado1.Size = New System.Drawing.Size(777, 28)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 72
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1._ARK_LogoAuto = True
        Me.BandaSuperior1._ARK_Logotipo = InterfaceControls.BandaSuperior.Logotipo.Acciona
        Me.BandaSuperior1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BandaSuperior1.BorderColor = System.Drawing.SystemColors.WindowFrame
        Me.BandaSuperior1.BorderWidth = 1
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.White
        Me.BandaSuperior1.Curvature = 0
        Me.BandaSuperior1.CurveMode = InterfaceControls.BandaSuperior.CornerCurveMode.AllCorner
        Me.BandaSuperior1.Descripcion = "Soluciones constructivas para adoquines"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = InterfaceControls.BandaSuperior.LinearGradientMode.Horizontal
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
        Me.BandaSuperior1.Titulo = "ADOQUINES DE CERAMIA"
        '
        'PanelOpciones
        '
        Me.PanelOpciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelOpciones.AutoScroll = True
        Me.PanelOpciones.Controls.Add(Me.PanelCumpleCTE)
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
        Me.PanelCumpleCTE.Controls.Add(Me.PimCteSua)
        Me.PanelCumpleCTE.Icon = Nothing
        Me.PanelCumpleCTE.Location = New System.Drawing.Point(13, 3)
        Me.PanelCumpleCTE.Name = "PanelCumpleCTE"
        Me.PanelCumpleCTE.Selectable = False
        Me.PanelCumpleCTE.Size = New System.Drawing.Size(740, 131)
        Me.PanelCumpleCTE.SubTitle = ""
        Me.PanelCumpleCTE.TabIndex = 97
        Me.PanelCumpleCTE.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCTE.Title = "BUSCAR ADOQUINES PARA EL PREDIMENSIONADO SEGÚN CTE:"
        '
        'PimCteSua
        '
        Me.PimCteSua.Checked = False
        Me.PimCteSua.Collapsable = False
        Me.PimCteSua.Collapsed = False
        Me.PimCteSua.Controls.Add(Me.BtnCteSua)
        Me.PimCteSua.Controls.Add(Me.CteSUA)
        Me.PimCteSua.Icon = Nothing
        Me.PimCteSua.Location = New System.Drawing.Point(6, 27)
        Me.PimCteSua.Name = "PimCteSua"
        Me.PimCteSua.Selectable = True
        Me.PimCteSua.Size = New System.Drawing.Size(729, 100)
        Me.PimCteSua.SubTitle = ""
        Me.PimCteSua.TabIndex = 4
        Me.PimCteSua.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimCteSua.Title = "CTE-SUA"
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
        Me.BtnCteSua.Location = New System.Drawing.Point(691, 2)
        Me.BtnCteSua.Name = "BtnCteSua"
        Me.BtnCteSua.Size = New System.Drawing.Size(34, 20)
        Me.BtnCteSua.TabIndex = 106
        Me.BtnCteSua.Text = "VER"
        Me.BtnCteSua.UseVisualStyleBackColor = False
        '
        'CteSUA
        '
        Me.CteSUA.ClaseCTE = BIMControlesPriletec.BIMUtilidades.claseCTE.SUA
        Me.CteSUA.Controls.Add(Me.Label1)
        Me.CteSUA.Controls.Add(Me.SUA_CaracteristicasSuelo)
        Me.CteSUA.Controls.Add(Me.Label7)
        Me.CteSUA.Controls.Add(Me.cteSUA_ValorSUA)
        Me.CteSUA.Controls.Add(Me.Label10)
        Me.CteSUA.Controls.Add(Me.SUA_LocalizacionSuelo)
        Me.CteSUA.ControlValor = Me.cteSUA_ValorSUA
        Me.CteSUA.Location = New System.Drawing.Point(6, 25)
        Me.CteSUA.Name = "CteSUA"
        Me.CteSUA.NombreValor = "CLASE"
        Me.CteSUA.Operador = "="
        Me.CteSUA.Size = New System.Drawing.Size(719, 72)
        Me.CteSUA.TabIndex = 3
        Me.CteSUA.Tag = ""
        Me.CteSUA.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
        Me.CteSUA.Value = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(30, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 15)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Características del suelo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SUA_CaracteristicasSuelo
        '
        Me.SUA_CaracteristicasSuelo.DisplayMember = "1"
        Me.SUA_CaracteristicasSuelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SUA_CaracteristicasSuelo.Location = New System.Drawing.Point(192, 39)
        Me.SUA_CaracteristicasSuelo.Name = "SUA_CaracteristicasSuelo"
        Me.SUA_CaracteristicasSuelo.Size = New System.Drawing.Size(199, 23)
        Me.SUA_CaracteristicasSuelo.TabIndex = 119
        Me.SUA_CaracteristicasSuelo.Tag = "CARACTERÍSTICAS DEL SUELO"
        Me.SUA_CaracteristicasSuelo.ValueMember = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(30, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 15)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Localización del suelo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cteSUA_ValorSUA
        '
        Me.cteSUA_ValorSUA.BackColor = System.Drawing.Color.Gainsboro
        Me.cteSUA_ValorSUA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cteSUA_ValorSUA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cteSUA_ValorSUA.ForeColor = System.Drawing.Color.Black
        Me.cteSUA_ValorSUA.Location = New System.Drawing.Point(544, 9)
        Me.cteSUA_ValorSUA.MaximumSize = New System.Drawing.Size(2, 23)
        Me.cteSUA_ValorSUA.MinimumSize = New System.Drawing.Size(132, 23)
        Me.cteSUA_ValorSUA.Name = "cteSUA_ValorSUA"
        Me.cteSUA_ValorSUA.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cteSUA_ValorSUA.Size = New System.Drawing.Size(132, 23)
        Me.cteSUA_ValorSUA.TabIndex = 116
        Me.cteSUA_ValorSUA.Tag = "Clase = %VALOR%"
        Me.cteSUA_ValorSUA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(473, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 15)
        Me.Label10.TabIndex = 115
        Me.Label10.Text = "Valor SUA:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SUA_LocalizacionSuelo
        '
        Me.SUA_LocalizacionSuelo.DisplayMember = "1"
        Me.SUA_LocalizacionSuelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SUA_LocalizacionSuelo.Location = New System.Drawing.Point(192, 10)
        Me.SUA_LocalizacionSuelo.Name = "SUA_LocalizacionSuelo"
        Me.SUA_LocalizacionSuelo.Size = New System.Drawing.Size(199, 23)
        Me.SUA_LocalizacionSuelo.TabIndex = 86
        Me.SUA_LocalizacionSuelo.Tag = "LOCALIZACIÓN DEL SUELO"
        Me.SUA_LocalizacionSuelo.ValueMember = "0"
        '
        'PanelListado
        '
        Me.PanelListado.Checked = True
        Me.PanelListado.Collapsable = False
        Me.PanelListado.Collapsed = False
        Me.PanelListado.Controls.Add(Me.ButtonLeyendaFamilias)
        Me.PanelListado.Controls.Add(Me.PimListaFamilias)
        Me.PanelListado.Icon = Nothing
        Me.PanelListado.Location = New System.Drawing.Point(13, 140)
        Me.PanelListado.Name = "PanelListado"
        Me.PanelListado.Selectable = False
        Me.PanelListado.Size = New System.Drawing.Size(740, 246)
        Me.PanelListado.SubTitle = "14 adoquines encontrados"
        Me.PanelListado.TabIndex = 3
        Me.PanelListado.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelListado.Title = "LOS ADOQUINES QUE CUMPLEN LOS CRITERIOS SON:"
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
        Me.ButtonLeyendaFamilias.TabIndex = 153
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
        Me.PimListaFamilias.TipoObjeto = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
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
        Me.PanelBeneficios.Location = New System.Drawing.Point(13, 392)
        Me.PanelBeneficios.Name = "PanelBeneficios"
        Me.PanelBeneficios.Selectable = False
        Me.PanelBeneficios.Size = New System.Drawing.Size(740, 132)
        Me.PanelBeneficios.SubTitle = ""
        Me.PanelBeneficios.TabIndex = 94
        Me.PanelBeneficios.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelBeneficios.Title = "BENEFICIOS DE UTILIZAR ESTOS ADOQUINES EN SU PROYECTO"
        '
        'Ben_Ecologico
        '
        Me.Ben_Ecologico.AltoTooltip = 200
        Me.Ben_Ecologico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Ecologico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Ecologico.Html = "beneficios_durabilidad"
        Me.Ben_Ecologico.Imagen = CType(resources.GetObject("Ben_Ecologico.Imagen"), System.Drawing.Image)
        Me.Ben_Ecologico.Location = New System.Drawing.Point(252, 28)
        Me.Ben_Ecologico.Name = "Ben_Ecologico"
        Me.Ben_Ecologico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Ecologico.TabIndex = 6
        Me.Ben_Ecologico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
        Me.Ben_Ecologico.Title = "DURABILIDAD Y PERMANENCIA"
        '
        'Ben_resistenciaFuego
        '
        Me.Ben_resistenciaFuego.AltoTooltip = 300
        Me.Ben_resistenciaFuego.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_resistenciaFuego.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_resistenciaFuego.Html = "beneficios_mantenimiento"
        Me.Ben_resistenciaFuego.Imagen = CType(resources.GetObject("Ben_resistenciaFuego.Imagen"), System.Drawing.Image)
        Me.Ben_resistenciaFuego.Location = New System.Drawing.Point(494, 28)
        Me.Ben_resistenciaFuego.Name = "Ben_resistenciaFuego"
        Me.Ben_resistenciaFuego.Size = New System.Drawing.Size(115, 98)
        Me.Ben_resistenciaFuego.TabIndex = 4
        Me.Ben_resistenciaFuego.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
        Me.Ben_resistenciaFuego.Title = "MANTENIMIENTO"
        '
        'Ben_ResistenciaHeladas
        '
        Me.Ben_ResistenciaHeladas.AltoTooltip = 300
        Me.Ben_ResistenciaHeladas.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_ResistenciaHeladas.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_ResistenciaHeladas.Html = "beneficios_sostenibilidad"
        Me.Ben_ResistenciaHeladas.Imagen = CType(resources.GetObject("Ben_ResistenciaHeladas.Imagen"), System.Drawing.Image)
        Me.Ben_ResistenciaHeladas.Location = New System.Drawing.Point(131, 28)
        Me.Ben_ResistenciaHeladas.Name = "Ben_ResistenciaHeladas"
        Me.Ben_ResistenciaHeladas.Size = New System.Drawing.Size(115, 98)
        Me.Ben_ResistenciaHeladas.TabIndex = 3
        Me.Ben_ResistenciaHeladas.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
        Me.Ben_ResistenciaHeladas.Title = "SOSTENIBILIDAD"
        '
        'Ben_Termico
        '
        Me.Ben_Termico.AltoTooltip = 300
        Me.Ben_Termico.BackColor = System.Drawing.Color.Gainsboro
        Me.Ben_Termico.Cursor = System.Windows.Forms.Cursors.Help
        Me.Ben_Termico.Html = "beneficios_calidad"
        Me.Ben_Termico.Imagen = CType(resources.GetObject("Ben_Termico.Imagen"), System.Drawing.Image)
        Me.Ben_Termico.Location = New System.Drawing.Point(373, 28)
        Me.Ben_Termico.Name = "Ben_Termico"
        Me.Ben_Termico.Size = New System.Drawing.Size(115, 98)
        Me.Ben_Termico.TabIndex = 2
        Me.Ben_Termico.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
        Me.Ben_Termico.Title = "CALIDAD Y RESISTENCIA"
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
        Me.Bnf_Estanqueidad.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
        Me.Bnf_Estanqueidad.Title = "DISEÑO"
        '
        'PimItemBeneficio5
        '
        Me.PimItemBeneficio5.AltoTooltip = 300
        Me.PimItemBeneficio5.BackColor = System.Drawing.Color.Gainsboro
        Me.PimItemBeneficio5.Cursor = System.Windows.Forms.Cursors.Help
        Me.PimItemBeneficio5.Html = "beneficios_ejecucion"
        Me.PimItemBeneficio5.Imagen = CType(resources.GetObject("PimItemBeneficio5.Imagen"), System.Drawing.Image)
        Me.PimItemBeneficio5.Location = New System.Drawing.Point(615, 28)
        Me.PimItemBeneficio5.Name = "PimItemBeneficio5"
        Me.PimItemBeneficio5.Size = New System.Drawing.Size(115, 98)
        Me.PimItemBeneficio5.TabIndex = 5
        Me.PimItemBeneficio5.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
        Me.PimItemBeneficio5.Title = "FACILIDAD DE EJECUCIÓN"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelFamilia.Location = New System.Drawing.Point(13, 530)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(740, 83)
        Me.PanelFamilia.TabIndex = 96
        Me.PanelFamilia.tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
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
        Me.PimGrupo1.Location = New System.Drawing.Point(13, 619)
        Me.PimGrupo1.Name = "PimGrupo1"
        Me.PimGrupo1.Selectable = False
        Me.PimGrupo1.Size = New System.Drawing.Size(740, 100)
        Me.PimGrupo1.SubTitle = ""
        Me.PimGrupo1.TabIndex = 95
        Me.PimGrupo1.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PimGrupo1.Title = "APLIQUE CERAMIA EN EL PROYECTO"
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
        Me.CrearNuevo.Title = "CREAR NUEVO ADOQUÍN"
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
        Me.Btn_VerTipos.Location = New System.Drawing.Point(256, 52)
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
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.InfoButton_Color)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.BtnTipoAparejo)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.ImagenAdoquin)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Color)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Color)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Aparejo)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Aparejo)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.InfoButton_TipoPavimento)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.H_Tipo)
        Me.PanelCumpleCaracteristicas.Controls.Add(Me.C_Tipo)
        Me.PanelCumpleCaracteristicas.Icon = Nothing
        Me.PanelCumpleCaracteristicas.Location = New System.Drawing.Point(13, 117)
        Me.PanelCumpleCaracteristicas.Name = "PanelCumpleCaracteristicas"
        Me.PanelCumpleCaracteristicas.Selectable = False
        Me.PanelCumpleCaracteristicas.Size = New System.Drawing.Size(373, 149)
        Me.PanelCumpleCaracteristicas.SubTitle = ""
        Me.PanelCumpleCaracteristicas.TabIndex = 100
        Me.PanelCumpleCaracteristicas.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelCumpleCaracteristicas.Title = "BUSCAR ADOQUINES DEL TIPO..."
        '
        'InfoButton_Color
        '
        Me.InfoButton_Color.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Color.FlatAppearance.BorderSize = 0
        Me.InfoButton_Color.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Color.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_Color.Image = CType(resources.GetObject("InfoButton_Color.Image"), System.Drawing.Image)
        Me.InfoButton_Color.Location = New System.Drawing.Point(228, 118)
        Me.InfoButton_Color.Name = "InfoButton_Color"
        Me.InfoButton_Color.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_Color.TabIndex = 152
        Me.InfoButton_Color.UseVisualStyleBackColor = False
        '
        'BtnTipoAparejo
        '
        Me.BtnTipoAparejo.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnTipoAparejo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnTipoAparejo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnTipoAparejo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnTipoAparejo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTipoAparejo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BtnTipoAparejo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnTipoAparejo.Location = New System.Drawing.Point(228, 72)
        Me.BtnTipoAparejo.Name = "BtnTipoAparejo"
        Me.BtnTipoAparejo.Size = New System.Drawing.Size(23, 24)
        Me.BtnTipoAparejo.TabIndex = 151
        Me.BtnTipoAparejo.Text = "i"
        Me.BtnTipoAparejo.UseVisualStyleBackColor = True
        '
        'ImagenAdoquin
        '
        Me.ImagenAdoquin.Location = New System.Drawing.Point(261, 35)
        Me.ImagenAdoquin.Name = "ImagenAdoquin"
        Me.ImagenAdoquin.Size = New System.Drawing.Size(106, 106)
        Me.ImagenAdoquin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagenAdoquin.TabIndex = 117
        Me.ImagenAdoquin.TabStop = False
        '
        'H_Color
        '
        Me.H_Color.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Color.AutoSize = True
        Me.H_Color.BackColor = System.Drawing.Color.Transparent
        Me.H_Color.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Color.FlatAppearance.BorderSize = 0
        Me.H_Color.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Color.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Color.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Color.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Color.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Color.Image = CType(resources.GetObject("H_Color.Image"), System.Drawing.Image)
        Me.H_Color.Location = New System.Drawing.Point(11, 112)
        Me.H_Color.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Color.Name = "H_Color"
        Me.H_Color.Size = New System.Drawing.Size(69, 25)
        Me.H_Color.Small = True
        Me.H_Color.TabIndex = 116
        Me.H_Color.Text = "Color:"
        Me.H_Color.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Color.UseVisualStyleBackColor = False
        '
        'C_Color
        '
        Me.C_Color.DisplayMember = "1"
        Me.C_Color.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Color.Location = New System.Drawing.Point(83, 114)
        Me.C_Color.Name = "C_Color"
        Me.C_Color.Size = New System.Drawing.Size(138, 23)
        Me.C_Color.Sorted = True
        Me.C_Color.TabIndex = 115
        Me.C_Color.ValueMember = "0"
        '
        'H_Aparejo
        '
        Me.H_Aparejo.Appearance = System.Windows.Forms.Appearance.Button
        Me.H_Aparejo.AutoSize = True
        Me.H_Aparejo.BackColor = System.Drawing.Color.Transparent
        Me.H_Aparejo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.H_Aparejo.FlatAppearance.BorderSize = 0
        Me.H_Aparejo.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.H_Aparejo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.H_Aparejo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.H_Aparejo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.H_Aparejo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H_Aparejo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.H_Aparejo.Image = CType(resources.GetObject("H_Aparejo.Image"), System.Drawing.Image)
        Me.H_Aparejo.Location = New System.Drawing.Point(11, 72)
        Me.H_Aparejo.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Aparejo.Name = "H_Aparejo"
        Me.H_Aparejo.Size = New System.Drawing.Size(121, 25)
        Me.H_Aparejo.Small = True
        Me.H_Aparejo.TabIndex = 114
        Me.H_Aparejo.Text = "Tipo de aparejo:"
        Me.H_Aparejo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Aparejo.UseVisualStyleBackColor = False
        '
        'C_Aparejo
        '
        Me.C_Aparejo.DisplayMember = "1"
        Me.C_Aparejo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Aparejo.Items.AddRange(New Object() {"Aparejo 1", "Aparejo 2", "Aparejo 3", "Aparejo 4", "Aparejo 5", "Aparejo 6", "Aparejo 7", "Aparejo 8", "Aparejo 9", "Aparejo 10", "Aparejo 11", "Aparejo 12"})
        Me.C_Aparejo.Location = New System.Drawing.Point(134, 74)
        Me.C_Aparejo.Name = "C_Aparejo"
        Me.C_Aparejo.Size = New System.Drawing.Size(87, 23)
        Me.C_Aparejo.TabIndex = 113
        Me.C_Aparejo.ValueMember = "0"
        '
        'InfoButton_TipoPavimento
        '
        Me.InfoButton_TipoPavimento.BackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoPavimento.FlatAppearance.BorderSize = 0
        Me.InfoButton_TipoPavimento.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoPavimento.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InfoButton_TipoPavimento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoButton_TipoPavimento.Image = CType(resources.GetObject("InfoButton_TipoPavimento.Image"), System.Drawing.Image)
        Me.InfoButton_TipoPavimento.Location = New System.Drawing.Point(228, 35)
        Me.InfoButton_TipoPavimento.Name = "InfoButton_TipoPavimento"
        Me.InfoButton_TipoPavimento.Size = New System.Drawing.Size(18, 18)
        Me.InfoButton_TipoPavimento.TabIndex = 112
        Me.InfoButton_TipoPavimento.UseVisualStyleBackColor = False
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
        Me.H_Tipo.Location = New System.Drawing.Point(11, 32)
        Me.H_Tipo.Margin = New System.Windows.Forms.Padding(0)
        Me.H_Tipo.Name = "H_Tipo"
        Me.H_Tipo.Size = New System.Drawing.Size(123, 25)
        Me.H_Tipo.Small = True
        Me.H_Tipo.TabIndex = 100
        Me.H_Tipo.Text = "Tipo pavimento:"
        Me.H_Tipo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.H_Tipo.UseVisualStyleBackColor = False
        '
        'C_Tipo
        '
        Me.C_Tipo.DisplayMember = "1"
        Me.C_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Tipo.Location = New System.Drawing.Point(134, 34)
        Me.C_Tipo.Name = "C_Tipo"
        Me.C_Tipo.Size = New System.Drawing.Size(87, 23)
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
        Me.Label5.Text = "Adoquín:"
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
        Me.Logo.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Adoquines
        '
        'Hys_Adoquines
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
        Me.Name = "Hys_Adoquines"
        Me.Text = "Hys_Adoquines"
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
        Me.PimCteSua.ResumeLayout(False)
        Me.PimCteSua.PerformLayout()
        Me.CteSUA.ResumeLayout(False)
        Me.CteSUA.PerformLayout()
        Me.PanelListado.ResumeLayout(False)
        Me.PanelListado.PerformLayout()
        Me.PanelBeneficios.ResumeLayout(False)
        Me.PanelBeneficios.PerformLayout()
        Me.PimGrupo1.ResumeLayout(False)
        Me.PimGrupo1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PanelCumpleCaracteristicas.ResumeLayout(False)
        Me.PanelCumpleCaracteristicas.PerformLayout()
        CType(Me.ImagenAdoquin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Logo As BIMControlesPriletec.PIMLogotipo
    Friend WithEvents BtnAceptar As BIMControlesPriletec.PIMButtonInf
    Friend WithEvents BarraEstado1 As InterfaceControls.BarraEstado
    Friend WithEvents BandaSuperior1 As InterfaceControls.BandaSuperior
    Friend WithEvents PanelOpciones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents C_Tipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PanelCumpleCaracteristicas As BIMControlesPriletec.PIMGrupo
    Friend WithEvents Imagen As System.Windows.Forms.PictureBox
    Friend WithEvents PanelListado As BIMControlesPriletec.PIMGrupo
    Friend WithEvents Leyenda As System.Windows.Forms.Button
    Friend WithEvents PimListaFamilias As BIMControlesPriletec.PIMListaFamilias
    Friend WithEvents PanelBeneficios As BIMControlesPriletec.PIMGrupo
    Friend WithEvents Ben_Ecologico As BIMControlesPriletec.PIMItemBeneficio
    Friend WithEvents PimItemBeneficio5 As BIMControlesPriletec.PIMItemBeneficio
    Friend WithEvents Ben_resistenciaFuego As BIMControlesPriletec.PIMItemBeneficio
    Friend WithEvents Ben_ResistenciaHeladas As BIMControlesPriletec.PIMItemBeneficio
    Friend WithEvents Ben_Termico As BIMControlesPriletec.PIMItemBeneficio
    Friend WithEvents Bnf_Estanqueidad As BIMControlesPriletec.PIMItemBeneficio
    Friend WithEvents PanelFamilia As BIMControlesPriletec.PIMFamilies
    Friend WithEvents PimGrupo1 As BIMControlesPriletec.PIMGrupo
    Friend WithEvents CrearNuevo As BIMControlesPriletec.PIMButtonAction
    Friend WithEvents SustituirManual As BIMControlesPriletec.PIMButtonAction
    Friend WithEvents SustituirAuto As BIMControlesPriletec.PIMButtonAction
    Friend WithEvents H_Tipo As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents TextoSin As System.Windows.Forms.Label
    Friend WithEvents BtnAtras As BIMControlesPriletec.PIMButtonInf
    Friend WithEvents Btn_VerTipos As System.Windows.Forms.Button
    Friend WithEvents PanelCumpleCTE As BIMControlesPriletec.PIMGrupo
    Friend WithEvents PimCteSua As BIMControlesPriletec.PIMGrupo
    Friend WithEvents CteSUA As BIMControlesPriletec.PIMPanelCTE
    Friend WithEvents cteSUA_ValorSUA As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SUA_LocalizacionSuelo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnCteSua As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SUA_CaracteristicasSuelo As System.Windows.Forms.ComboBox
    Friend WithEvents InfoButton_TipoPavimento As System.Windows.Forms.Button
    Friend WithEvents ButtonLeyendaFamilias As System.Windows.Forms.Button
    Friend WithEvents ImagenAdoquin As System.Windows.Forms.PictureBox
    Friend WithEvents H_Color As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents C_Color As System.Windows.Forms.ComboBox
    Friend WithEvents H_Aparejo As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents C_Aparejo As System.Windows.Forms.ComboBox
    Friend WithEvents BtnTipoAparejo As System.Windows.Forms.Button
    Friend WithEvents InfoButton_Color As System.Windows.Forms.Button
End Class
