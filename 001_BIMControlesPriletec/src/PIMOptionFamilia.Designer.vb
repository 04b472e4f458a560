<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PIMOptionFamilia
    Inherits System.Windows.Forms.UserControl

    'Form esté reemplazando a Dispose para limpiar la lista de componentes.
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
        Me.titulo = New System.Windows.Forms.Label()
        Me.Unidad = New System.Windows.Forms.Label()
        Me.Valor = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'titulo
        '
        Me.titulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.titulo.AutoEllipsis = True
        Me.titulo.BackColor = System.Drawing.Color.Transparent
        Me.titulo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo.Location = New System.Drawing.Point(0, 0)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(66, 18)
        Me.titulo.TabIndex = 35
        Me.titulo.Text = "Ruido"
        Me.titulo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Unidad
        '
        Me.Unidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Unidad.AutoEllipsis = True
        Me.Unidad.BackColor = System.Drawing.Color.Transparent
        Me.Unidad.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unidad.Location = New System.Drawing.Point(0, 44)
        Me.Unidad.Name = "Unidad"
        Me.Unidad.Size = New System.Drawing.Size(66, 18)
        Me.Unidad.TabIndex = 34
        Me.Unidad.Text = "dB"
        Me.Unidad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Valor
        '
        Me.Valor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Valor.AutoEllipsis = True
        Me.Valor.BackColor = System.Drawing.Color.Transparent
        Me.Valor.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Valor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.Valor.Location = New System.Drawing.Point(0, 15)
        Me.Valor.Margin = New System.Windows.Forms.Padding(0)
        Me.Valor.Name = "Valor"
        Me.Valor.Size = New System.Drawing.Size(66, 31)
        Me.Valor.TabIndex = 33
        Me.Valor.Text = "55"
        Me.Valor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIMOptionFamilia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.titulo)
        Me.Controls.Add(Me.Unidad)
        Me.Controls.Add(Me.Valor)
        Me.Margin = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.MinimumSize = New System.Drawing.Size(55, 68)
        Me.Name = "PIMOptionFamilia"
        Me.Size = New System.Drawing.Size(65, 68)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents Unidad As System.Windows.Forms.Label
    Friend WithEvents Valor As System.Windows.Forms.Label

End Class
