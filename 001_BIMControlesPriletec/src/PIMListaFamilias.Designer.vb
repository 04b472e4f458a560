<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PIMListaFamilias
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SinListado = New System.Windows.Forms.Label()
        Me.Listado = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'SinListado
        '
        Me.SinListado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SinListado.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinListado.ForeColor = System.Drawing.Color.Black
        Me.SinListado.Location = New System.Drawing.Point(0, -1)
        Me.SinListado.Name = "SinListado"
        Me.SinListado.Size = New System.Drawing.Size(730, 212)
        Me.SinListado.TabIndex = 58
        Me.SinListado.Text = "No hay cubiertas que cumplan los requisitos."
        Me.SinListado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Listado
        '
        Me.Listado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Listado.AutoScroll = True
        Me.Listado.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Listado.Location = New System.Drawing.Point(0, 0)
        Me.Listado.Name = "Listado"
        Me.Listado.Size = New System.Drawing.Size(730, 211)
        Me.Listado.TabIndex = 59
        Me.Listado.WrapContents = False
        '
        'PIMListaFamilias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SinListado)
        Me.Controls.Add(Me.Listado)
        Me.Name = "PIMListaFamilias"
        Me.Size = New System.Drawing.Size(730, 211)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SinListado As Label
    Friend WithEvents Listado As FlowLayoutPanel
End Class
