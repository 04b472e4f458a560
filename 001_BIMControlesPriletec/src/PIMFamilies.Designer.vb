<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PIMFamilies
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
        Me.Grupo = New BIMControlesPriletec.PIMGrupo()
        Me.Informacion = New System.Windows.Forms.Label()
        Me.ListaFamilias = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Grupo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grupo
        '
        Me.Grupo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grupo.Checked = False
        Me.Grupo.Collapsable = False
        Me.Grupo.Collapsed = False
        Me.Grupo.Controls.Add(Me.Informacion)
        Me.Grupo.Controls.Add(Me.ListaFamilias)
        Me.Grupo.Controls.Add(Me.Label15)
        Me.Grupo.Icon = Nothing
        Me.Grupo.Location = New System.Drawing.Point(0, 0)
        Me.Grupo.Name = "Grupo"
        Me.Grupo.Selectable = False
        Me.Grupo.Size = New System.Drawing.Size(561, 83)
        Me.Grupo.SubTitle = ""
        Me.Grupo.TabIndex = 61
        Me.Grupo.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.radioButton
        Me.Grupo.Title = "SUSTITUIR SOLUCIONES DE SU PROYECTO POR PRILETEC"
        '
        'Informacion
        '
        Me.Informacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Informacion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Informacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.Informacion.Location = New System.Drawing.Point(3, 60)
        Me.Informacion.Name = "Informacion"
        Me.Informacion.Size = New System.Drawing.Size(555, 15)
        Me.Informacion.TabIndex = 61
        Me.Informacion.Text = "No se han encontrado soluciones de esa familia en el proyecto."
        Me.Informacion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ListaFamilias
        '
        Me.ListaFamilias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaFamilias.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaFamilias.FormattingEnabled = True
        Me.ListaFamilias.Location = New System.Drawing.Point(212, 31)
        Me.ListaFamilias.Name = "ListaFamilias"
        Me.ListaFamilias.Size = New System.Drawing.Size(337, 23)
        Me.ListaFamilias.TabIndex = 59
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(16, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(186, 17)
        Me.Label15.TabIndex = 58
        Me.Label15.Text = "Familia a sustituir por Priletec:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PIMFamilies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Grupo)
        Me.Name = "PIMFamilies"
        Me.Size = New System.Drawing.Size(561, 83)
        Me.Grupo.ResumeLayout(False)
        Me.Grupo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListaFamilias As ComboBox
    Friend WithEvents Grupo As PIMGrupo
    Friend WithEvents Label15 As Label
    Friend WithEvents Informacion As Label
End Class
