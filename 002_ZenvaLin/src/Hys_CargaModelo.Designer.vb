<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hys_CargaModelo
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Mensaje = New System.Windows.Forms.Label()
        Me.BtnCargar = New BIMControlesPriletec.PIMButton()
        Me.BtnCancelar = New BIMControlesPriletec.PIMButton()
        Me.SuspendLayout()
        '
        'Mensaje
        '
        Me.Mensaje.Location = New System.Drawing.Point(20, 50)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(400, 60)
        Me.Mensaje.TabIndex = 0
        Me.Mensaje.Text = "¿Desea abrir el modelo del edificio de referencia de PRILETEC?"
        '
        'BtnCargar
        '
        Me.BtnCargar.Location = New System.Drawing.Point(220, 120)
        Me.BtnCargar.Name = "BtnCargar"
        Me.BtnCargar.Size = New System.Drawing.Size(95, 25)
        Me.BtnCargar.TabIndex = 1
        Me.BtnCargar.Title = "ABRIR MODELO"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(325, 120)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(95, 25)
        Me.BtnCancelar.TabIndex = 2
        Me.BtnCancelar.Title = "CANCELAR"
        '
        'Hys_CargaModelo
        '
        Me.ClientSize = New System.Drawing.Size(440, 165)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.BtnCargar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Name = "Hys_CargaModelo"
        Me.Text = "EDIFICIO DE REFERENCIA"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Mensaje As System.Windows.Forms.Label
    Friend WithEvents BtnCargar As BIMControlesPriletec.PIMButton
    Friend WithEvents BtnCancelar As BIMControlesPriletec.PIMButton
End Class
