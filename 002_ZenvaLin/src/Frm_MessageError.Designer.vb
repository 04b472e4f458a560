<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MessageError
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_MessageError))
        Me.Grupo = New BIMControlesPriletec.PIMGrupo()
        Me.BtnCerrar = New BIMControlesPriletec.PIMButton()
        Me.InfoTecnica = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MyMensaje = New System.Windows.Forms.Label()
        Me.Grupo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grupo
        '
        Me.Grupo.Checked = False
        Me.Grupo.Collapsable = False
        Me.Grupo.Collapsed = False
        Me.Grupo.Controls.Add(Me.BtnCerrar)
        Me.Grupo.Controls.Add(Me.InfoTecnica)
        Me.Grupo.Controls.Add(Me.Label2)
        Me.Grupo.Controls.Add(Me.Label1)
        Me.Grupo.Controls.Add(Me.PictureBox1)
        Me.Grupo.Controls.Add(Me.MyMensaje)
        Me.Grupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grupo.Icon = Nothing
        Me.Grupo.Location = New System.Drawing.Point(0, 0)
        Me.Grupo.Margin = New System.Windows.Forms.Padding(0)
        Me.Grupo.Name = "Grupo"
        Me.Grupo.Selectable = False
        Me.Grupo.Size = New System.Drawing.Size(488, 262)
        Me.Grupo.SubTitle = ""
        Me.Grupo.TabIndex = 102
        Me.Grupo.Title = "Se ha producido un error..."
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.BtnCerrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCerrar.Location = New System.Drawing.Point(387, 229)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(89, 24)
        Me.BtnCerrar.TabIndex = 105
        Me.BtnCerrar.Title = "CERRAR"
        '
        'InfoTecnica
        '
        Me.InfoTecnica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoTecnica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoTecnica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.InfoTecnica.Location = New System.Drawing.Point(97, 133)
        Me.InfoTecnica.Name = "InfoTecnica"
        Me.InfoTecnica.Size = New System.Drawing.Size(374, 84)
        Me.InfoTecnica.TabIndex = 104
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(97, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(374, 17)
        Me.Label2.TabIndex = 103
        Me.Label2.Text = "Información técnica del problema:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 230)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(348, 22)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "Póngase en contacto con PRILETEC para recibir soporte."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(15, 45)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(70, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 101
        Me.PictureBox1.TabStop = False
        '
        'MyMensaje
        '
        Me.MyMensaje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyMensaje.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyMensaje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MyMensaje.Location = New System.Drawing.Point(97, 45)
        Me.MyMensaje.Name = "MyMensaje"
        Me.MyMensaje.Size = New System.Drawing.Size(374, 61)
        Me.MyMensaje.TabIndex = 100
        Me.MyMensaje.Text = "ARKIToolGIS trabajando.."
        '
        'Frm_MessageError
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(488, 262)
        Me.Controls.Add(Me.Grupo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_MessageError"
        Me.Text = "Frm_MessageError"
        Me.Grupo.ResumeLayout(False)
        Me.Grupo.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Grupo As BIMControlesPriletec.PIMGrupo
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents MyMensaje As Label
    Friend WithEvents InfoTecnica As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnCerrar As BIMControlesPriletec.PIMButton
End Class
