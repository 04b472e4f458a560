<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hys_Acerca
    Inherits InterfaceControls.MyForm

    'Descartar reemplazos de formularios para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hys_Acerca))
        Me.PimGrupo2 = New BIMControlesPriletec.PIMGrupo()
        Me.Fabricantes = New System.Windows.Forms.LinkLabel()
        Me.paginaweb = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.descripcion = New System.Windows.Forms.Label()
        Me.PimGrupo1 = New BIMControlesPriletec.PIMGrupo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PimGrupo2.SuspendLayout()
        Me.PimGrupo1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarraSupForm
        '
        Me.BarraSupForm.Size = New System.Drawing.Size(681, 28)
        Me.BarraSupForm.Titulo = "ACERCA DE PRILETEC"
        Me.BarraSupForm.TituloAuto = False
        '
        'PimGrupo2
        '
        Me.PimGrupo2.Checked = False
        Me.PimGrupo2.Collapsable = False
        Me.PimGrupo2.Collapsed = False
        Me.PimGrupo2.Controls.Add(Me.Label4)
        Me.PimGrupo2.Controls.Add(Me.Label3)
        Me.PimGrupo2.Controls.Add(Me.PictureBox4)
        Me.PimGrupo2.Controls.Add(Me.PictureBox2)
        Me.PimGrupo2.Controls.Add(Me.Fabricantes)
        Me.PimGrupo2.Controls.Add(Me.PictureBox3)
        Me.PimGrupo2.Controls.Add(Me.paginaweb)
        Me.PimGrupo2.Controls.Add(Me.Label1)
        Me.PimGrupo2.Controls.Add(Me.descripcion)
        Me.PimGrupo2.Icon = Nothing
        Me.PimGrupo2.Location = New System.Drawing.Point(10, 171)
        Me.PimGrupo2.Name = "PimGrupo2"
        Me.PimGrupo2.Selectable = False
        Me.PimGrupo2.Size = New System.Drawing.Size(660, 377)
        Me.PimGrupo2.SubTitle = ""
        Me.PimGrupo2.TabIndex = 62
        Me.PimGrupo2.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimGrupo2.Title = "DISEÑADA Y DESARROLLADA POR"
        '
        'Fabricantes
        '
        Me.Fabricantes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fabricantes.AutoSize = True
        Me.Fabricantes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Fabricantes.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fabricantes.LinkColor = System.Drawing.Color.Black
        Me.Fabricantes.Location = New System.Drawing.Point(260, 350)
        Me.Fabricantes.Name = "Fabricantes"
        Me.Fabricantes.Size = New System.Drawing.Size(190, 17)
        Me.Fabricantes.TabIndex = 61
        Me.Fabricantes.TabStop = True
        Me.Fabricantes.Text = "www.gremitorretovalencia.es"
        '
        'paginaweb
        '
        Me.paginaweb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.paginaweb.AutoSize = True
        Me.paginaweb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.paginaweb.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paginaweb.LinkColor = System.Drawing.Color.Black
        Me.paginaweb.Location = New System.Drawing.Point(22, 350)
        Me.paginaweb.Name = "paginaweb"
        Me.paginaweb.Size = New System.Drawing.Size(107, 17)
        Me.paginaweb.TabIndex = 59
        Me.paginaweb.TabStop = True
        Me.paginaweb.Text = "www.priletec.es"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(22, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(624, 79)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'descripcion
        '
        Me.descripcion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descripcion.ForeColor = System.Drawing.Color.Black
        Me.descripcion.Location = New System.Drawing.Point(22, 31)
        Me.descripcion.Name = "descripcion"
        Me.descripcion.Size = New System.Drawing.Size(624, 108)
        Me.descripcion.TabIndex = 56
        Me.descripcion.Text = resources.GetString("descripcion.Text")
        '
        'PimGrupo1
        '
        Me.PimGrupo1.Checked = False
        Me.PimGrupo1.Collapsable = False
        Me.PimGrupo1.Collapsed = False
        Me.PimGrupo1.Controls.Add(Me.Label2)
        Me.PimGrupo1.Icon = Nothing
        Me.PimGrupo1.Location = New System.Drawing.Point(10, 38)
        Me.PimGrupo1.Name = "PimGrupo1"
        Me.PimGrupo1.Selectable = False
        Me.PimGrupo1.Size = New System.Drawing.Size(660, 127)
        Me.PimGrupo1.SubTitle = ""
        Me.PimGrupo1.TabIndex = 61
        Me.PimGrupo1.TipoCheck = BIMControlesPriletec.PIMGrupo.typeCheck.CheckBox
        Me.PimGrupo1.Title = "HERRAMIENTA PIM-PRILETEC SOLUCIONES CERÁMICAS"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(22, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(624, 89)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.generalitat_valenciana
        Me.PictureBox4.Location = New System.Drawing.Point(476, 236)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(170, 103)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 64
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.gremi_torreto
        Me.PictureBox2.Location = New System.Drawing.Point(251, 257)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(214, 61)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 63
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(25, 254)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(214, 67)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 60
        Me.PictureBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(22, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 18)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Desarrollada por:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(473, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 18)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "Con la subvención de:"
        '
        'Hys_Acerca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(681, 560)
        Me.Controls.Add(Me.PimGrupo2)
        Me.Controls.Add(Me.PimGrupo1)
        Me.MaximumSize = New System.Drawing.Size(681, 560)
        Me.MinimumSize = New System.Drawing.Size(681, 560)
        Me.Name = "Hys_Acerca"
        Me.Text = "example"
        Me.Controls.SetChildIndex(Me.BarraSupForm, 0)
        Me.Controls.SetChildIndex(Me.PimGrupo1, 0)
        Me.Controls.SetChildIndex(Me.PimGrupo2, 0)
        Me.PimGrupo2.ResumeLayout(False)
        Me.PimGrupo2.PerformLayout()
        Me.PimGrupo1.ResumeLayout(False)
        Me.PimGrupo1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents descripcion As Windows.Forms.Label
    Friend WithEvents PimGrupo1 As BIMControlesPriletec.PIMGrupo
    Friend WithEvents PimGrupo2 As BIMControlesPriletec.PIMGrupo
    Friend WithEvents paginaweb As Windows.Forms.LinkLabel
    Friend WithEvents PictureBox3 As Windows.Forms.PictureBox
    Friend WithEvents Fabricantes As Windows.Forms.LinkLabel
    Friend WithEvents PictureBox4 As Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As Windows.Forms.PictureBox
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
End Class
