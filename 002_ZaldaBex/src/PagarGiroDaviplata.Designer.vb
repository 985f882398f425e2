<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PagarGiroDaviplata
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PagarGiroDaviplata))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lb_numeroCelular = New System.Windows.Forms.Label()
        Me.lb_valor = New System.Windows.Forms.Label()
        Me.lb_apellido = New System.Windows.Forms.Label()
        Me.lb_nombre = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txt_clave = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.P_ingresar_celular = New System.Windows.Forms.Panel()
        Me.txt_confirmar_numero_celular = New System.Windows.Forms.TextBox()
        Me.txt_ingresar_celular = New System.Windows.Forms.TextBox()
        Me.lb_confirmar_numero_celular = New System.Windows.Forms.Label()
        Me.lb_ingresar_numero_celular = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.P_ingresar_celular.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(148, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 16)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Confirmar datos de giro"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.lb_numeroCelular)
        Me.Panel1.Controls.Add(Me.lb_valor)
        Me.Panel1.Controls.Add(Me.lb_apellido)
        Me.Panel1.Controls.Add(Me.lb_nombre)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(66, 125)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(334, 148)
        Me.Panel1.TabIndex = 22
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.icono_editar
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Location = New System.Drawing.Point(279, 114)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lb_numeroCelular
        '
        Me.lb_numeroCelular.AutoSize = True
        Me.lb_numeroCelular.Location = New System.Drawing.Point(169, 119)
        Me.lb_numeroCelular.Name = "lb_numeroCelular"
        Me.lb_numeroCelular.Size = New System.Drawing.Size(0, 13)
        Me.lb_numeroCelular.TabIndex = 7
        '
        'lb_valor
        '
        Me.lb_valor.AutoSize = True
        Me.lb_valor.Location = New System.Drawing.Point(169, 86)
        Me.lb_valor.Name = "lb_valor"
        Me.lb_valor.Size = New System.Drawing.Size(39, 13)
        Me.lb_valor.TabIndex = 6
        Me.lb_valor.Text = "Label8"
        '
        'lb_apellido
        '
        Me.lb_apellido.AutoSize = True
        Me.lb_apellido.Location = New System.Drawing.Point(169, 54)
        Me.lb_apellido.Name = "lb_apellido"
        Me.lb_apellido.Size = New System.Drawing.Size(39, 13)
        Me.lb_apellido.TabIndex = 5
        Me.lb_apellido.Text = "Label6"
        '
        'lb_nombre
        '
        Me.lb_nombre.AutoSize = True
        Me.lb_nombre.Location = New System.Drawing.Point(169, 23)
        Me.lb_nombre.Name = "lb_nombre"
        Me.lb_nombre.Size = New System.Drawing.Size(39, 13)
        Me.lb_nombre.TabIndex = 4
        Me.lb_nombre.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(38, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Número Celular"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Valor"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(38, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Apellidos"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nombre"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel2.Controls.Add(Me.txt_clave)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Location = New System.Drawing.Point(66, 276)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(334, 45)
        Me.Panel2.TabIndex = 23
        '
        'txt_clave
        '
        Me.txt_clave.Location = New System.Drawing.Point(154, 14)
        Me.txt_clave.Name = "txt_clave"
        Me.txt_clave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txt_clave.Size = New System.Drawing.Size(88, 20)
        Me.txt_clave.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(68, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Clave de Venta"
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(242, 393)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 27)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "ANULAR"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(137, 393)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(89, 27)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "CONFIRMAR"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'P_ingresar_celular
        '
        Me.P_ingresar_celular.BackColor = System.Drawing.Color.WhiteSmoke
        Me.P_ingresar_celular.Controls.Add(Me.txt_confirmar_numero_celular)
        Me.P_ingresar_celular.Controls.Add(Me.txt_ingresar_celular)
        Me.P_ingresar_celular.Controls.Add(Me.lb_confirmar_numero_celular)
        Me.P_ingresar_celular.Controls.Add(Me.lb_ingresar_numero_celular)
        Me.P_ingresar_celular.Location = New System.Drawing.Point(66, 276)
        Me.P_ingresar_celular.Name = "P_ingresar_celular"
        Me.P_ingresar_celular.Size = New System.Drawing.Size(334, 51)
        Me.P_ingresar_celular.TabIndex = 24
        Me.P_ingresar_celular.Visible = False
        '
        'txt_confirmar_numero_celular
        '
        Me.txt_confirmar_numero_celular.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_confirmar_numero_celular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_confirmar_numero_celular.Location = New System.Drawing.Point(188, 25)
        Me.txt_confirmar_numero_celular.MaxLength = 10
        Me.txt_confirmar_numero_celular.Name = "txt_confirmar_numero_celular"
        Me.txt_confirmar_numero_celular.Size = New System.Drawing.Size(88, 20)
        Me.txt_confirmar_numero_celular.TabIndex = 3
        Me.txt_confirmar_numero_celular.Visible = False
        '
        'txt_ingresar_celular
        '
        Me.txt_ingresar_celular.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_ingresar_celular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ingresar_celular.Location = New System.Drawing.Point(188, 3)
        Me.txt_ingresar_celular.MaxLength = 10
        Me.txt_ingresar_celular.Name = "txt_ingresar_celular"
        Me.txt_ingresar_celular.Size = New System.Drawing.Size(88, 20)
        Me.txt_ingresar_celular.TabIndex = 2
        Me.txt_ingresar_celular.Visible = False
        '
        'lb_confirmar_numero_celular
        '
        Me.lb_confirmar_numero_celular.AutoSize = True
        Me.lb_confirmar_numero_celular.Location = New System.Drawing.Point(38, 23)
        Me.lb_confirmar_numero_celular.Name = "lb_confirmar_numero_celular"
        Me.lb_confirmar_numero_celular.Size = New System.Drawing.Size(138, 13)
        Me.lb_confirmar_numero_celular.TabIndex = 1
        Me.lb_confirmar_numero_celular.Text = "Confirmar número de celular"
        Me.lb_confirmar_numero_celular.Visible = False
        '
        'lb_ingresar_numero_celular
        '
        Me.lb_ingresar_numero_celular.AutoSize = True
        Me.lb_ingresar_numero_celular.Location = New System.Drawing.Point(38, 5)
        Me.lb_ingresar_numero_celular.Name = "lb_ingresar_numero_celular"
        Me.lb_ingresar_numero_celular.Size = New System.Drawing.Size(132, 13)
        Me.lb_ingresar_numero_celular.TabIndex = 0
        Me.lb_ingresar_numero_celular.Text = "Ingresar número de celular"
        Me.lb_ingresar_numero_celular.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(-72, -3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(548, 31)
        Me.PictureBox3.TabIndex = 80
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(-29, 457)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(519, 31)
        Me.PictureBox1.TabIndex = 81
        Me.PictureBox1.TabStop = False
        '
        'PagarGiroDaviplata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(474, 486)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.P_ingresar_celular)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label7)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PagarGiroDaviplata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retiros Giros"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.P_ingresar_celular.ResumeLayout(False)
        Me.P_ingresar_celular.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lb_numeroCelular As System.Windows.Forms.Label
    Friend WithEvents lb_valor As System.Windows.Forms.Label
    Friend WithEvents lb_apellido As System.Windows.Forms.Label
    Friend WithEvents lb_nombre As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txt_clave As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents P_ingresar_celular As System.Windows.Forms.Panel
    Friend WithEvents txt_confirmar_numero_celular As System.Windows.Forms.TextBox
    Friend WithEvents txt_ingresar_celular As System.Windows.Forms.TextBox
    Friend WithEvents lb_confirmar_numero_celular As System.Windows.Forms.Label
    Friend WithEvents lb_ingresar_numero_celular As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
