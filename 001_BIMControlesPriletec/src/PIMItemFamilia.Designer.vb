<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PIMItemFamilia
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PIMItemFamilia))
        Me.descripcionA = New System.Windows.Forms.Label()
        Me.tituloA = New System.Windows.Forms.Label()
        Me.Contenedor = New System.Windows.Forms.SplitContainer()
        Me.PanelOpciones = New System.Windows.Forms.FlowLayoutPanel()
        Me.infoIcon = New System.Windows.Forms.PictureBox()
        Me.IconAddToProject = New System.Windows.Forms.PictureBox()
        Me.Icono = New System.Windows.Forms.PictureBox()
        Me.IconFavorito = New System.Windows.Forms.PictureBox()
        CType(Me.Contenedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Contenedor.Panel1.SuspendLayout()
        Me.Contenedor.Panel2.SuspendLayout()
        Me.Contenedor.SuspendLayout()
        CType(Me.infoIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconAddToProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconFavorito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descripcionA
        '
        Me.descripcionA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.descripcionA.AutoEllipsis = True
        Me.descripcionA.BackColor = System.Drawing.Color.Transparent
        Me.descripcionA.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.descripcionA.Location = New System.Drawing.Point(66, 23)
        Me.descripcionA.Name = "descripcionA"
        Me.descripcionA.Size = New System.Drawing.Size(561, 46)
        Me.descripcionA.TabIndex = 22
        Me.descripcionA.Text = resources.GetString("descripcionA.Text")
        '
        'tituloA
        '
        Me.tituloA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tituloA.AutoEllipsis = True
        Me.tituloA.BackColor = System.Drawing.Color.Transparent
        Me.tituloA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tituloA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.tituloA.Location = New System.Drawing.Point(66, 5)
        Me.tituloA.Name = "tituloA"
        Me.tituloA.Size = New System.Drawing.Size(530, 20)
        Me.tituloA.TabIndex = 21
        Me.tituloA.Text = "SIST_QB02-U-EC-a"
        '
        'Contenedor
        '
        Me.Contenedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Contenedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.Contenedor.Location = New System.Drawing.Point(0, 0)
        Me.Contenedor.MaximumSize = New System.Drawing.Size(730, 72)
        Me.Contenedor.MinimumSize = New System.Drawing.Size(730, 73)
        Me.Contenedor.Name = "Contenedor"
        '
        'Contenedor.Panel1
        '
        Me.Contenedor.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Contenedor.Panel1.Controls.Add(Me.infoIcon)
        Me.Contenedor.Panel1.Controls.Add(Me.IconAddToProject)
        Me.Contenedor.Panel1.Controls.Add(Me.Icono)
        Me.Contenedor.Panel1.Controls.Add(Me.IconFavorito)
        Me.Contenedor.Panel1.Controls.Add(Me.tituloA)
        Me.Contenedor.Panel1.Controls.Add(Me.descripcionA)
        '
        'Contenedor.Panel2
        '
        Me.Contenedor.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Contenedor.Panel2.Controls.Add(Me.PanelOpciones)
        Me.Contenedor.Size = New System.Drawing.Size(730, 73)
        Me.Contenedor.SplitterDistance = 668
        Me.Contenedor.SplitterWidth = 1
        Me.Contenedor.TabIndex = 38
        Me.Contenedor.Tag = "NOCOLOR"
        '
        'PanelOpciones
        '
        Me.PanelOpciones.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.PanelOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOpciones.Location = New System.Drawing.Point(0, 0)
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Size = New System.Drawing.Size(61, 73)
        Me.PanelOpciones.TabIndex = 0
        Me.PanelOpciones.WrapContents = False
        '
        'infoIcon
        '
        Me.infoIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.infoIcon.Image = Global.BIMControlesPriletec.My.Resources.Resources.info_16
        Me.infoIcon.Location = New System.Drawing.Point(611, 4)
        Me.infoIcon.Name = "infoIcon"
        Me.infoIcon.Size = New System.Drawing.Size(16, 16)
        Me.infoIcon.TabIndex = 39
        Me.infoIcon.TabStop = False
        '
        'IconAddToProject
        '
        Me.IconAddToProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconAddToProject.Image = Global.BIMControlesPriletec.My.Resources.Resources.plus
        Me.IconAddToProject.Location = New System.Drawing.Point(633, 41)
        Me.IconAddToProject.Name = "IconAddToProject"
        Me.IconAddToProject.Size = New System.Drawing.Size(30, 30)
        Me.IconAddToProject.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IconAddToProject.TabIndex = 38
        Me.IconAddToProject.TabStop = False
        '
        'Icono
        '
        Me.Icono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Icono.BackColor = System.Drawing.Color.Transparent
        Me.Icono.Image = CType(resources.GetObject("Icono.Image"), System.Drawing.Image)
        Me.Icono.Location = New System.Drawing.Point(3, 6)
        Me.Icono.Name = "Icono"
        Me.Icono.Size = New System.Drawing.Size(62, 62)
        Me.Icono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Icono.TabIndex = 20
        Me.Icono.TabStop = False
        '
        'IconFavorito
        '
        Me.IconFavorito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconFavorito.Image = CType(resources.GetObject("IconFavorito.Image"), System.Drawing.Image)
        Me.IconFavorito.Location = New System.Drawing.Point(633, 5)
        Me.IconFavorito.Name = "IconFavorito"
        Me.IconFavorito.Size = New System.Drawing.Size(30, 30)
        Me.IconFavorito.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.IconFavorito.TabIndex = 37
        Me.IconFavorito.TabStop = False
        '
        'PIMItemFamilia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Contenedor)
        Me.MinimumSize = New System.Drawing.Size(500, 72)
        Me.Name = "PIMItemFamilia"
        Me.Size = New System.Drawing.Size(730, 73)
        Me.Contenedor.Panel1.ResumeLayout(False)
        Me.Contenedor.Panel2.ResumeLayout(False)
        CType(Me.Contenedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Contenedor.ResumeLayout(False)
        CType(Me.infoIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconAddToProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconFavorito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents descripcionA As System.Windows.Forms.Label
    Friend WithEvents tituloA As System.Windows.Forms.Label
    Friend WithEvents Icono As System.Windows.Forms.PictureBox
    Friend WithEvents IconFavorito As System.Windows.Forms.PictureBox
    Friend WithEvents Contenedor As System.Windows.Forms.SplitContainer
    Friend WithEvents PanelOpciones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents IconAddToProject As System.Windows.Forms.PictureBox
    Friend WithEvents infoIcon As System.Windows.Forms.PictureBox

End Class
