<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PIMFiltro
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
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PIMFiltro))
        Me.PanelOpciones = New System.Windows.Forms.Panel()
        Me.Valor = New System.Windows.Forms.Label()
        Me.Unidades = New System.Windows.Forms.Label()
        Me.slider = New BIMControlesPriletec.PIMDoubleSlider()
        Me.Titulo = New BIMControlesPriletec.PIMCheckBox()
        Me.PanelOpciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelOpciones
        '
        Me.PanelOpciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelOpciones.Controls.Add(Me.Valor)
        Me.PanelOpciones.Controls.Add(Me.slider)
        Me.PanelOpciones.Controls.Add(Me.Unidades)
        Me.PanelOpciones.Enabled = False
        Me.PanelOpciones.Location = New System.Drawing.Point(212, 0)
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Size = New System.Drawing.Size(488, 31)
        Me.PanelOpciones.TabIndex = 70
        '
        'Valor
        '
        Me.Valor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Valor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Valor.ForeColor = System.Drawing.Color.Black
        Me.Valor.Location = New System.Drawing.Point(352, 7)
        Me.Valor.Name = "Valor"
        Me.Valor.Size = New System.Drawing.Size(133, 17)
        Me.Valor.TabIndex = 52
        Me.Valor.Text = "Mayor o igual que: "
        Me.Valor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Unidades
        '
        Me.Unidades.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unidades.ForeColor = System.Drawing.Color.Black
        Me.Unidades.Location = New System.Drawing.Point(3, 2)
        Me.Unidades.Name = "Unidades"
        Me.Unidades.Size = New System.Drawing.Size(79, 25)
        Me.Unidades.TabIndex = 55
        Me.Unidades.Text = "dB"
        Me.Unidades.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'slider
        '
        Me.slider.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.slider.BackColor = System.Drawing.Color.Transparent
        Me.slider.IsDouble = True
        Me.slider.LargeChange = 10.0!
        Me.slider.Location = New System.Drawing.Point(88, 5)
        Me.slider.Maximum = 4.3!
        Me.slider.Minimum = 1.1!
        Me.slider.Name = "slider"
        Me.slider.Size = New System.Drawing.Size(260, 23)
        Me.slider.SmallChange = 1.0!
        Me.slider.TabIndex = 56
        Me.slider.Valor = 0.0!
        Me.slider.ValueMax = 3.0!
        Me.slider.ValueMin = 3.0!
        '
        'Titulo
        '
        Me.Titulo.Appearance = System.Windows.Forms.Appearance.Button
        Me.Titulo.BackColor = System.Drawing.Color.Transparent
        Me.Titulo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Titulo.FlatAppearance.BorderSize = 0
        Me.Titulo.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.Titulo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Titulo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.Titulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Titulo.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Titulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Titulo.Image = CType(ComponentResourceManager.GetObject("Titulo.Image"), System.Drawing.Image)
        Me.Titulo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Titulo.Location = New System.Drawing.Point(0, 0)
        Me.Titulo.Margin = New System.Windows.Forms.Padding(0)
        Me.Titulo.Name = "Titulo"
        Me.Titulo.Size = New System.Drawing.Size(209, 30)
        Me.Titulo.Small = True
        Me.Titulo.TabIndex = 0
        Me.Titulo.Text = "PimCheckBox1"
        Me.Titulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Titulo.UseVisualStyleBackColor = False
        '
        'PIMFiltro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelOpciones)
        Me.Controls.Add(Me.Titulo)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximumSize = New System.Drawing.Size(800, 31)
        Me.MinimumSize = New System.Drawing.Size(560, 31)
        Me.Name = "PIMFiltro"
        Me.Size = New System.Drawing.Size(700, 31)
        Me.PanelOpciones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Titulo As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents PanelOpciones As System.Windows.Forms.Panel
    Friend WithEvents Unidades As System.Windows.Forms.Label
    Friend WithEvents Valor As System.Windows.Forms.Label
    Friend WithEvents slider As BIMControlesPriletec.PIMDoubleSlider

End Class
