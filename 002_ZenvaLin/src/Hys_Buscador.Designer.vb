<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hys_Buscador
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Buscador))
        Me.cubiertas = New System.Windows.Forms.PictureBox()
        Me.fachadas = New System.Windows.Forms.PictureBox()
        Me.adoquines = New System.Windows.Forms.PictureBox()
        Me.tabiques = New System.Windows.Forms.PictureBox()
        Me.forjados = New System.Windows.Forms.PictureBox()
        Me.medianerias = New System.Windows.Forms.PictureBox()
        Me.BarraSup1 = New InterfaceControls.BarraSup(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Favoritos = New System.Windows.Forms.Button()
        Me.PimLogotipo1 = New BIMControlesPriletec.PIMLogotipo()
        CType(Me.cubiertas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fachadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.adoquines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabiques, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.forjados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.medianerias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cubiertas
        '
        Me.cubiertas.BackColor = System.Drawing.Color.Transparent
        Me.cubiertas.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cubiertas.ErrorImage = CType(resources.GetObject("cubiertas.ErrorImage"), System.Drawing.Image)
        Me.cubiertas.Location = New System.Drawing.Point(119, 122)
        Me.cubiertas.Name = "cubiertas"
        Me.cubiertas.Size = New System.Drawing.Size(228, 51)
        Me.cubiertas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.cubiertas.TabIndex = 45
        Me.cubiertas.TabStop = False
        '
        'fachadas
        '
        Me.fachadas.BackColor = System.Drawing.Color.Transparent
        Me.fachadas.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.fachadas.ErrorImage = CType(resources.GetObject("fachadas.ErrorImage"), System.Drawing.Image)
        Me.fachadas.Location = New System.Drawing.Point(0, 295)
        Me.fachadas.Name = "fachadas"
        Me.fachadas.Size = New System.Drawing.Size(222, 49)
        Me.fachadas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.fachadas.TabIndex = 46
        Me.fachadas.TabStop = False
        '
        'adoquines
        '
        Me.adoquines.BackColor = System.Drawing.Color.Transparent
        Me.adoquines.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.adoquines.ErrorImage = CType(resources.GetObject("adoquines.ErrorImage"), System.Drawing.Image)
        Me.adoquines.Location = New System.Drawing.Point(139, 428)
        Me.adoquines.Name = "adoquines"
        Me.adoquines.Size = New System.Drawing.Size(212, 49)
        Me.adoquines.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.adoquines.TabIndex = 47
        Me.adoquines.TabStop = False
        '
        'tabiques
        '
        Me.tabiques.BackColor = System.Drawing.Color.Transparent
        Me.tabiques.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tabiques.ErrorImage = CType(resources.GetObject("tabiques.ErrorImage"), System.Drawing.Image)
        Me.tabiques.Location = New System.Drawing.Point(357, 391)
        Me.tabiques.Name = "tabiques"
        Me.tabiques.Size = New System.Drawing.Size(207, 49)
        Me.tabiques.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.tabiques.TabIndex = 48
        Me.tabiques.TabStop = False
        '
        'forjados
        '
        Me.forjados.BackColor = System.Drawing.Color.Transparent
        Me.forjados.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.forjados.ErrorImage = CType(resources.GetObject("forjados.ErrorImage"), System.Drawing.Image)
        Me.forjados.Location = New System.Drawing.Point(567, 243)
        Me.forjados.Name = "forjados"
        Me.forjados.Size = New System.Drawing.Size(214, 49)
        Me.forjados.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.forjados.TabIndex = 49
        Me.forjados.TabStop = False
        '
        'medianerias
        '
        Me.medianerias.BackColor = System.Drawing.Color.Transparent
        Me.medianerias.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.medianerias.ErrorImage = CType(resources.GetObject("medianerias.ErrorImage"), System.Drawing.Image)
        Me.medianerias.Location = New System.Drawing.Point(415, 485)
        Me.medianerias.Name = "medianerias"
        Me.medianerias.Size = New System.Drawing.Size(258, 51)
        Me.medianerias.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.medianerias.TabIndex = 50
        Me.medianerias.TabStop = False
        '
        'BarraSup1
        '
        Me.BarraSup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarraSup1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraSup1.Icono = Nothing
        Me.BarraSup1.Location = New System.Drawing.Point(0, 0)
        Me.BarraSup1.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.BarraSup1.Name = "BarraSup1"
        Me.BarraSup1.ShowBotonAlmacen = False
        Me.BarraSup1.ShowBotonImprimir = False
        Me.BarraSup1.ShowBotonMax = False
        Me.BarraSup1.ShowBotonMin = False
        Me.BarraSup1.Size = New System.Drawing.Size(781, 28)
        Me.BarraSup1.TabIndex = 51
        Me.BarraSup1.Titulo = "BUSCADOR DE SOLUCIONES PRILETEC"
        Me.BarraSup1.TituloAuto = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.75!)
        Me.Label1.Location = New System.Drawing.Point(337, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(346, 21)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Seleccione el tipo de solución que desea buscar..."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.Location = New System.Drawing.Point(0, 659)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(781, 1)
        Me.Panel1.TabIndex = 53
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.Location = New System.Drawing.Point(0, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 639)
        Me.Panel2.TabIndex = 54
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Panel3.Location = New System.Drawing.Point(780, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 640)
        Me.Panel3.TabIndex = 55
        '
        'Favoritos
        '
        Me.Favoritos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Favoritos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.Favoritos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Favoritos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Favoritos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Favoritos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Favoritos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.Favoritos.Image = CType(resources.GetObject("Favoritos.Image"), System.Drawing.Image)
        Me.Favoritos.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Favoritos.Location = New System.Drawing.Point(12, 616)
        Me.Favoritos.Name = "Favoritos"
        Me.Favoritos.Size = New System.Drawing.Size(143, 32)
        Me.Favoritos.TabIndex = 56
        Me.Favoritos.Text = " Favoritos"
        Me.Favoritos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Favoritos.UseVisualStyleBackColor = True
        '
        'PimLogotipo1
        '
        Me.PimLogotipo1.BackColor = System.Drawing.Color.Transparent
        Me.PimLogotipo1.Location = New System.Drawing.Point(4, 32)
        Me.PimLogotipo1.Name = "PimLogotipo1"
        Me.PimLogotipo1.Size = New System.Drawing.Size(227, 74)
        Me.PimLogotipo1.TabIndex = 44
        Me.PimLogotipo1.Tipo = BIMControlesPriletec.BIMUtilidades.TypeObject.Cubiertas
        '
        'Hys_Buscador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(781, 660)
        Me.Controls.Add(Me.Favoritos)
        Me.Controls.Add(Me.BarraSup1)
        Me.Controls.Add(Me.medianerias)
        Me.Controls.Add(Me.tabiques)
        Me.Controls.Add(Me.adoquines)
        Me.Controls.Add(Me.cubiertas)
        Me.Controls.Add(Me.PimLogotipo1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.forjados)
        Me.Controls.Add(Me.fachadas)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(781, 660)
        Me.MinimumSize = New System.Drawing.Size(781, 660)
        Me.Name = "Hys_Buscador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hys_Buscador"
        CType(Me.cubiertas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fachadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.adoquines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabiques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.forjados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.medianerias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PimLogotipo1 As BIMControlesPriletec.PIMLogotipo
    Friend WithEvents cubiertas As System.Windows.Forms.PictureBox
    Friend WithEvents fachadas As System.Windows.Forms.PictureBox
    Friend WithEvents adoquines As System.Windows.Forms.PictureBox
    Friend WithEvents tabiques As System.Windows.Forms.PictureBox
    Friend WithEvents forjados As System.Windows.Forms.PictureBox
    Friend WithEvents medianerias As System.Windows.Forms.PictureBox
    Friend WithEvents BarraSup1 As InterfaceControls.BarraSup
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Favoritos As Button
End Class
