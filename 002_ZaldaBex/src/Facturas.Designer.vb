<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Facturas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Facturas))
        Me.iacText = New System.Windows.Forms.TextBox()
        Me.valorText = New System.Windows.Forms.TextBox()
        Me.fechaText = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.convenioLabel = New System.Windows.Forms.Label()
        Me.claveText = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lb_info_ref1 = New System.Windows.Forms.Label()
        Me.lb_info_fecha = New System.Windows.Forms.Label()
        Me.lb_info_valor = New System.Windows.Forms.Label()
        Me.lb_info_ref2 = New System.Windows.Forms.Label()
        Me.valorConfirm = New System.Windows.Forms.TextBox()
        Me.lbl_valor_confirm = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnAnular = New System.Windows.Forms.Button()
        Me.okPagar = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCelular = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'iacText
        '
        Me.iacText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.iacText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iacText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.iacText.Location = New System.Drawing.Point(186, 55)
        Me.iacText.Name = "iacText"
        Me.iacText.ShortcutsEnabled = False
        Me.iacText.Size = New System.Drawing.Size(128, 20)
        Me.iacText.TabIndex = 1
        '
        'valorText
        '
        Me.valorText.AcceptsTab = True
        Me.valorText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.valorText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.valorText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.valorText.Location = New System.Drawing.Point(186, 133)
        Me.valorText.MaxLength = 7
        Me.valorText.Name = "valorText"
        Me.valorText.ShortcutsEnabled = False
        Me.valorText.Size = New System.Drawing.Size(128, 20)
        Me.valorText.TabIndex = 2
        Me.valorText.TabStop = False
        Me.valorText.Visible = False
        '
        'fechaText
        '
        Me.fechaText.AcceptsTab = True
        Me.fechaText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.fechaText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fechaText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.fechaText.Location = New System.Drawing.Point(186, 186)
        Me.fechaText.Name = "fechaText"
        Me.fechaText.ShortcutsEnabled = False
        Me.fechaText.Size = New System.Drawing.Size(128, 20)
        Me.fechaText.TabIndex = 4
        Me.fechaText.TabStop = False
        Me.fechaText.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(49, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Convenio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(49, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Referencia 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(49, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Referencia 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(49, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Valor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(49, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Fecha"
        '
        'convenioLabel
        '
        Me.convenioLabel.AutoSize = True
        Me.convenioLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.convenioLabel.Location = New System.Drawing.Point(47, 247)
        Me.convenioLabel.Name = "convenioLabel"
        Me.convenioLabel.Size = New System.Drawing.Size(0, 24)
        Me.convenioLabel.TabIndex = 79
        '
        'claveText
        '
        Me.claveText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.claveText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.claveText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.claveText.Location = New System.Drawing.Point(186, 289)
        Me.claveText.MaxLength = 10
        Me.claveText.Name = "claveText"
        Me.claveText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.claveText.ShortcutsEnabled = False
        Me.claveText.Size = New System.Drawing.Size(128, 20)
        Me.claveText.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(49, 289)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Clave de aliado"
        '
        'lb_info_ref1
        '
        Me.lb_info_ref1.AutoSize = True
        Me.lb_info_ref1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lb_info_ref1.Location = New System.Drawing.Point(189, 86)
        Me.lb_info_ref1.Name = "lb_info_ref1"
        Me.lb_info_ref1.Size = New System.Drawing.Size(0, 13)
        Me.lb_info_ref1.TabIndex = 18
        '
        'lb_info_fecha
        '
        Me.lb_info_fecha.AutoSize = True
        Me.lb_info_fecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lb_info_fecha.Location = New System.Drawing.Point(190, 189)
        Me.lb_info_fecha.Name = "lb_info_fecha"
        Me.lb_info_fecha.Size = New System.Drawing.Size(0, 13)
        Me.lb_info_fecha.TabIndex = 1
        '
        'lb_info_valor
        '
        Me.lb_info_valor.AutoSize = True
        Me.lb_info_valor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lb_info_valor.Location = New System.Drawing.Point(188, 135)
        Me.lb_info_valor.Name = "lb_info_valor"
        Me.lb_info_valor.Size = New System.Drawing.Size(0, 13)
        Me.lb_info_valor.TabIndex = 87
        '
        'lb_info_ref2
        '
        Me.lb_info_ref2.AutoSize = True
        Me.lb_info_ref2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lb_info_ref2.Location = New System.Drawing.Point(189, 110)
        Me.lb_info_ref2.Name = "lb_info_ref2"
        Me.lb_info_ref2.Size = New System.Drawing.Size(0, 13)
        Me.lb_info_ref2.TabIndex = 88
        '
        'valorConfirm
        '
        Me.valorConfirm.AcceptsTab = True
        Me.valorConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.valorConfirm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.valorConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.valorConfirm.Location = New System.Drawing.Point(186, 159)
        Me.valorConfirm.MaxLength = 7
        Me.valorConfirm.Name = "valorConfirm"
        Me.valorConfirm.ShortcutsEnabled = False
        Me.valorConfirm.Size = New System.Drawing.Size(128, 20)
        Me.valorConfirm.TabIndex = 3
        Me.valorConfirm.Visible = False
        '
        'lbl_valor_confirm
        '
        Me.lbl_valor_confirm.AutoSize = True
        Me.lbl_valor_confirm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_valor_confirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lbl_valor_confirm.Location = New System.Drawing.Point(49, 161)
        Me.lbl_valor_confirm.Name = "lbl_valor_confirm"
        Me.lbl_valor_confirm.Size = New System.Drawing.Size(78, 13)
        Me.lbl_valor_confirm.TabIndex = 90
        Me.lbl_valor_confirm.Text = "Confirmar Valor"
        Me.lbl_valor_confirm.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(-69, -1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(787, 31)
        Me.PictureBox3.TabIndex = 82
        Me.PictureBox3.TabStop = False
        '
        'btnAnular
        '
        Me.btnAnular.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAnular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnular.Location = New System.Drawing.Point(211, 321)
        Me.btnAnular.Name = "btnAnular"
        Me.btnAnular.Size = New System.Drawing.Size(89, 27)
        Me.btnAnular.TabIndex = 78
        Me.btnAnular.TabStop = False
        Me.btnAnular.Text = "ANULAR"
        Me.btnAnular.UseVisualStyleBackColor = True
        '
        'okPagar
        '
        Me.okPagar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okPagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okPagar.Location = New System.Drawing.Point(101, 321)
        Me.okPagar.Name = "okPagar"
        Me.okPagar.Size = New System.Drawing.Size(89, 27)
        Me.okPagar.TabIndex = 77
        Me.okPagar.Text = "CONFIRMAR"
        Me.okPagar.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox2.Location = New System.Drawing.Point(-51, 381)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(769, 33)
        Me.PictureBox2.TabIndex = 83
        Me.PictureBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(52, 215)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 91
        Me.Label7.Text = "Celular"
        '
        'txtCelular
        '
        Me.txtCelular.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txtCelular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCelular.Location = New System.Drawing.Point(186, 212)
        Me.txtCelular.MaxLength = 10
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(128, 20)
        Me.txtCelular.TabIndex = 5
        '
        'Facturas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(703, 413)
        Me.Controls.Add(Me.txtCelular)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_valor_confirm)
        Me.Controls.Add(Me.valorConfirm)
        Me.Controls.Add(Me.lb_info_ref2)
        Me.Controls.Add(Me.lb_info_valor)
        Me.Controls.Add(Me.lb_info_fecha)
        Me.Controls.Add(Me.lb_info_ref1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.claveText)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.convenioLabel)
        Me.Controls.Add(Me.btnAnular)
        Me.Controls.Add(Me.okPagar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fechaText)
        Me.Controls.Add(Me.valorText)
        Me.Controls.Add(Me.iacText)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Facturas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents iacText As System.Windows.Forms.TextBox
    Friend WithEvents valorText As System.Windows.Forms.TextBox
    Friend WithEvents fechaText As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAnular As System.Windows.Forms.Button
    Friend WithEvents okPagar As System.Windows.Forms.Button
    Friend WithEvents convenioLabel As System.Windows.Forms.Label
    Friend WithEvents claveText As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_info_ref1 As System.Windows.Forms.Label
    Friend WithEvents lb_info_fecha As System.Windows.Forms.Label
    Friend WithEvents lb_info_valor As System.Windows.Forms.Label
    Friend WithEvents lb_info_ref2 As System.Windows.Forms.Label
    Friend WithEvents valorConfirm As System.Windows.Forms.TextBox
    Friend WithEvents lbl_valor_confirm As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCelular As System.Windows.Forms.TextBox
End Class
