<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hys_Favoritos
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Favoritos))
        Me.PanelListado = New BIMControlesPriletec.PIMGrupo()
        Me.PimListaFamiliasFavoritas = New BIMControlesPriletec.PIMListaFamilias()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelFamilia = New BIMControlesPriletec.PIMFamilies()
        Me.PimGrupo1 = New BIMControlesPriletec.PIMGrupo()
        Me.CrearNuevo = New BIMControlesPriletec.PIMButtonAction()
        Me.SustituirAuto = New BIMControlesPriletec.PIMButtonAction()
        Me.SustituirManual = New BIMControlesPriletec.PIMButtonAction()
        Me.PanelBotones = New System.Windows.Forms.Panel()
        Me.BtnAdoquines = New System.Windows.Forms.RadioButton()
        Me.BtnMedianeras = New System.Windows.Forms.RadioButton()
        Me.BtnForjados = New System.Windows.Forms.RadioButton()
        Me.BtnCubiertas = New System.Windows.Forms.RadioButton()
        Me.BtnTabiques = New System.Windows.Forms.RadioButton()
        Me.BtnFachadas = New System.Windows.Forms.RadioButton()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnAceptar = New BIMControlesPriletec.PIMButtonInf()
        Me.BarraEstado1 = New InterfaceControls.BarraEstado()
        Me.PanelListado.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PimGrupo1.SuspendLayout()
        Me.PanelBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarraSupForm
        '
        Me.BarraSupForm.Size = New System.Drawing.Size(760, 28)
        Me.BarraSupForm.Titulo = "MIS SOLUCIONES PRILETEC FAVORITAS"
        Me.BarraSupForm.TituloAuto = False
        '
        'PanelListado
        '
        Me.PanelListado.Checked = True
        Me.PanelListado.Collapsable = False
        Me.PanelListado.Collapsed = False
        Me.PanelListado.Controls.Add(Me.PimListaFamiliasFavoritas)
        Me.PanelListado.Icon = Nothing
        Me.PanelListado.Location = New System.Drawing.Point(3, 3)
        Me.PanelListado.Name = "PanelListado"
        Me.PanelListado.Selectable = False
        Me.PanelListado.Size = New System.Drawing.Size(740, 468)
        Me.PanelListado.SubTitle = ""
        Me.PanelListado.TabIndex = 17
        Me.PanelListado.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.PanelListado.Title = "LAS CUBIERTAS QUE CUMPLEN LOS CRITERIOS SON:"
        '
        'PimListaFamiliasFavoritas
        '
        Me.PimListaFamiliasFavoritas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PimListaFamiliasFavoritas.current = Nothing
        Me.PimListaFamiliasFavoritas.currentItem = Nothing
        Me.PimListaFamiliasFavoritas.Location = New System.Drawing.Point(3, 27)
        Me.PimListaFamiliasFavoritas.Name = "PimListaFamiliasFavoritas"
        Me.PimListaFamiliasFavoritas.Size = New System.Drawing.Size(734, 439)
        Me.PimListaFamiliasFavoritas.sortField = "UNIQUE REF"
        Me.PimListaFamiliasFavoritas.TabIndex = 3
        Me.PimListaFamiliasFavoritas.TipoObjeto = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelListado)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelFamilia)
        Me.FlowLayoutPanel1.Controls.Add(Me.PimGrupo1)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(8, 134)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(745, 669)
        Me.FlowLayoutPanel1.TabIndex = 18
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelFamilia.Location = New System.Drawing.Point(3, 477)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(740, 83)
        Me.PanelFamilia.TabIndex = 98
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
        Me.PimGrupo1.Location = New System.Drawing.Point(3, 566)
        Me.PimGrupo1.Name = "PimGrupo1"
        Me.PimGrupo1.Selectable = False
        Me.PimGrupo1.Size = New System.Drawing.Size(740, 100)
        Me.PimGrupo1.SubTitle = ""
        Me.PimGrupo1.TabIndex = 97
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
        'PanelBotones
        '
        Me.PanelBotones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBotones.Controls.Add(Me.BtnAdoquines)
        Me.PanelBotones.Controls.Add(Me.BtnMedianeras)
        Me.PanelBotones.Controls.Add(Me.BtnForjados)
        Me.PanelBotones.Controls.Add(Me.BtnCubiertas)
        Me.PanelBotones.Controls.Add(Me.BtnTabiques)
        Me.PanelBotones.Controls.Add(Me.BtnFachadas)
        Me.PanelBotones.Location = New System.Drawing.Point(8, 35)
        Me.PanelBotones.Name = "PanelBotones"
        Me.PanelBotones.Size = New System.Drawing.Size(745, 98)
        Me.PanelBotones.TabIndex = 19
        '
        'BtnAdoquines
        '
        Me.BtnAdoquines.Appearance = System.Windows.Forms.Appearance.Button
        Me.BtnAdoquines.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAdoquines.FlatAppearance.BorderSize = 0
        Me.BtnAdoquines.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAdoquines.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdoquines.Image = CType(resources.GetObject("BtnAdoquines.Image"), System.Drawing.Image)
        Me.BtnAdoquines.Location = New System.Drawing.Point(569, 4)
        Me.BtnAdoquines.Name = "BtnAdoquines"
        Me.BtnAdoquines.Size = New System.Drawing.Size(98, 87)
        Me.BtnAdoquines.TabIndex = 6
        Me.BtnAdoquines.Text = "Adoquines"
        Me.BtnAdoquines.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnAdoquines.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnAdoquines.UseVisualStyleBackColor = True
        '
        'BtnMedianeras
        '
        Me.BtnMedianeras.Appearance = System.Windows.Forms.Appearance.Button
        Me.BtnMedianeras.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnMedianeras.FlatAppearance.BorderSize = 0
        Me.BtnMedianeras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMedianeras.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMedianeras.Image = My.Resources.Resources.fav_medianerias_off
        Me.BtnMedianeras.Location = New System.Drawing.Point(468, 4)
        Me.BtnMedianeras.Name = "BtnMedianeras"
        Me.BtnMedianeras.Size = New System.Drawing.Size(98, 87)
        Me.BtnMedianeras.TabIndex = 5
        Me.BtnMedianeras.Text = "Medianerías"
        Me.BtnMedianeras.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnMedianeras.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnMedianeras.UseVisualStyleBackColor = True
        '
        'BtnForjados
        '
        Me.BtnForjados.Appearance = System.Windows.Forms.Appearance.Button
        Me.BtnForjados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnForjados.FlatAppearance.BorderSize = 0
        Me.BtnForjados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnForjados.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnForjados.Image = My.Resources.Resources.fav_forjados_off
        Me.BtnForjados.Location = New System.Drawing.Point(367, 4)
        Me.BtnForjados.Name = "BtnForjados"
        Me.BtnForjados.Size = New System.Drawing.Size(98, 87)
        Me.BtnForjados.TabIndex = 4
        Me.BtnForjados.Text = "Forjados"
        Me.BtnForjados.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnForjados.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnForjados.UseVisualStyleBackColor = True
        '
        'BtnCubiertas
        '
        Me.BtnCubiertas.Appearance = System.Windows.Forms.Appearance.Button
        Me.BtnCubiertas.Checked = True
        Me.BtnCubiertas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCubiertas.FlatAppearance.BorderSize = 0
        Me.BtnCubiertas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCubiertas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCubiertas.Image = CType(resources.GetObject("BtnCubiertas.Image"), System.Drawing.Image)
        Me.BtnCubiertas.Location = New System.Drawing.Point(266, 4)
        Me.BtnCubiertas.Name = "BtnCubiertas"
        Me.BtnCubiertas.Size = New System.Drawing.Size(98, 87)
        Me.BtnCubiertas.TabIndex = 3
        Me.BtnCubiertas.TabStop = True
        Me.BtnCubiertas.Text = "Cubiertas"
        Me.BtnCubiertas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCubiertas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnCubiertas.UseVisualStyleBackColor = True
        '
        'BtnTabiques
        '
        Me.BtnTabiques.Appearance = System.Windows.Forms.Appearance.Button
        Me.BtnTabiques.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnTabiques.FlatAppearance.BorderSize = 0
        Me.BtnTabiques.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTabiques.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTabiques.Image = CType(resources.GetObject("BtnTabiques.Image"), System.Drawing.Image)
        Me.BtnTabiques.Location = New System.Drawing.Point(165, 4)
        Me.BtnTabiques.Name = "BtnTabiques"
        Me.BtnTabiques.Size = New System.Drawing.Size(98, 87)
        Me.BtnTabiques.TabIndex = 2
        Me.BtnTabiques.Text = "Tabiques"
        Me.BtnTabiques.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTabiques.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnTabiques.UseVisualStyleBackColor = True
        '
        'BtnFachadas
        '
        Me.BtnFachadas.Appearance = System.Windows.Forms.Appearance.Button
        Me.BtnFachadas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFachadas.FlatAppearance.BorderSize = 0
        Me.BtnFachadas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFachadas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFachadas.Image = CType(resources.GetObject("BtnFachadas.Image"), System.Drawing.Image)
        Me.BtnFachadas.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnFachadas.Location = New System.Drawing.Point(64, 4)
        Me.BtnFachadas.Name = "BtnFachadas"
        Me.BtnFachadas.Size = New System.Drawing.Size(98, 87)
        Me.BtnFachadas.TabIndex = 1
        Me.BtnFachadas.Text = "Fachadas"
        Me.BtnFachadas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnFachadas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnFachadas.UseVisualStyleBackColor = True
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "BtnCubiertas")
        Me.Imagenes.Images.SetKeyName(1, "BtnCubiertas_off")
        Me.Imagenes.Images.SetKeyName(2, "BtnFachadas")
        Me.Imagenes.Images.SetKeyName(3, "BtnFachadas_off")
        Me.Imagenes.Images.SetKeyName(4, "BtnForjados")
        Me.Imagenes.Images.SetKeyName(5, "BtnForjados_off")
        Me.Imagenes.Images.SetKeyName(6, "BtnMedianeras")
        Me.Imagenes.Images.SetKeyName(7, "BtnMedianeras_off")
        Me.Imagenes.Images.SetKeyName(8, "BtnTabiques")
        Me.Imagenes.Images.SetKeyName(9, "BtnTabiques_off")
        Me.Imagenes.Images.SetKeyName(10, "BtnAdoquines")
        Me.Imagenes.Images.SetKeyName(11, "BtnAdoquines_off")
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAceptar.BackColor = System.Drawing.Color.White
        Me.BtnAceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BtnAceptar.Location = New System.Drawing.Point(644, 809)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(89, 30)
        Me.BtnAceptar.TabIndex = 99
        Me.BtnAceptar.Title = "Cerrar"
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
        Me.BarraEstado1.Location = New System.Drawing.Point(0, 818)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.PaginaWeb = "www.priletec.es"
        Me.BarraEstado1.Size = New System.Drawing.Size(760, 28)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 100
        '
        'Hys_Favoritos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 846)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.PanelBotones)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.MaximumSize = New System.Drawing.Size(760, 846)
        Me.MinimumSize = New System.Drawing.Size(760, 846)
        Me.Name = "Hys_Favoritos"
        Me.Text = "Hys_Favoritos"
        Me.Controls.SetChildIndex(Me.FlowLayoutPanel1, 0)
        Me.Controls.SetChildIndex(Me.PanelBotones, 0)
        Me.Controls.SetChildIndex(Me.BarraSupForm, 0)
        Me.Controls.SetChildIndex(Me.BarraEstado1, 0)
        Me.Controls.SetChildIndex(Me.BtnAceptar, 0)
        Me.PanelListado.ResumeLayout(False)
        Me.PanelListado.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PimGrupo1.ResumeLayout(False)
        Me.PimGrupo1.PerformLayout()
        Me.PanelBotones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelListado As BIMControlesPriletec.PIMGrupo
    Friend WithEvents PimListaFamiliasFavoritas As BIMControlesPriletec.PIMListaFamilias
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents PanelBotones As Panel
    Friend WithEvents BtnAdoquines As RadioButton
    Friend WithEvents BtnMedianeras As RadioButton
    Friend WithEvents BtnForjados As RadioButton
    Friend WithEvents BtnCubiertas As RadioButton
    Friend WithEvents BtnTabiques As RadioButton
    Friend WithEvents BtnFachadas As RadioButton
    Friend WithEvents Imagenes As ImageList
    Friend WithEvents PanelFamilia As BIMControlesPriletec.PIMFamilies
    Friend WithEvents PimGrupo1 As BIMControlesPriletec.PIMGrupo
    Friend WithEvents CrearNuevo As BIMControlesPriletec.PIMButtonAction
    Friend WithEvents SustituirAuto As BIMControlesPriletec.PIMButtonAction
    Friend WithEvents SustituirManual As BIMControlesPriletec.PIMButtonAction
    Friend WithEvents BtnAceptar As BIMControlesPriletec.PIMButtonInf
    Friend WithEvents BarraEstado1 As InterfaceControls.BarraEstado
End Class
