<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PIMFavoritosSeccion
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.LabelTitulo = New System.Windows.Forms.Label()
        Me.PanelItems = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelFondo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFondo
        '
        Me.PanelFondo.AutoSize = True
        Me.PanelFondo.Controls.Add(Me.PanelItems)
        Me.PanelFondo.Controls.Add(Me.LabelTitulo)
        Me.PanelFondo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFondo.Location = New System.Drawing.Point(0, 0)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(513, 169)
        Me.PanelFondo.TabIndex = 0
        '
        'LabelTitulo
        '
        Me.LabelTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTitulo.Location = New System.Drawing.Point(0, 0)
        Me.LabelTitulo.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelTitulo.Name = "LabelTitulo"
        Me.LabelTitulo.Size = New System.Drawing.Size(513, 30)
        Me.LabelTitulo.TabIndex = 0
        Me.LabelTitulo.Text = "Familia"
        Me.LabelTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelItems
        '
        Me.PanelItems.AutoSize = True
        Me.PanelItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelItems.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PanelItems.Location = New System.Drawing.Point(0, 30)
        Me.PanelItems.Name = "PanelItems"
        Me.PanelItems.Size = New System.Drawing.Size(513, 139)
        Me.PanelItems.TabIndex = 1
        Me.PanelItems.WrapContents = False
        '
        'PIMFavoritosSeccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.PanelFondo)
        Me.Name = "PIMFavoritosSeccion"
        Me.Size = New System.Drawing.Size(513, 169)
        Me.PanelFondo.ResumeLayout(False)
        Me.PanelFondo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelFondo As Panel
    Friend WithEvents PanelItems As FlowLayoutPanel
    Friend WithEvents LabelTitulo As Label
End Class
