<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DaviplataCashIn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DaviplataCashIn))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tipoProducto = New System.Windows.Forms.ComboBox()
        Me.daviplata = New System.Windows.Forms.TextBox()
        Me.valor = New System.Windows.Forms.TextBox()
        Me.tipoDocumento = New System.Windows.Forms.ComboBox()
        Me.celular = New System.Windows.Forms.TextBox()
        Me.documento = New System.Windows.Forms.TextBox()
        Me.valor_conf = New System.Windows.Forms.TextBox()
        Me.daviplata_conf = New System.Windows.Forms.TextBox()
        Me.celular_conf = New System.Windows.Forms.TextBox()
        Me.documento_conf = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "Tipo de producto"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 13)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "Numero de Daviplata a cargar (Celular)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Valor a depositar"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 215)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 13)
        Me.Label4.TabIndex = 87
        Me.Label4.Text = "Tipo de Documento del Depositante"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 253)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(199, 13)
        Me.Label5.TabIndex = 88
        Me.Label5.Text = "Numero de identificacion del depositante"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 292)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 13)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "Numero de celular del depositante"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(444, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(235, 13)
        Me.Label7.TabIndex = 90
        Me.Label7.Text = "Confirmar número de Daviplata a cargar (Celular)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(444, 174)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 13)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "Confirmar valor a depositar"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(444, 257)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(244, 13)
        Me.Label9.TabIndex = 92
        Me.Label9.Text = "Confirmar número de identificación del depositante"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(444, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(198, 13)
        Me.Label10.TabIndex = 93
        Me.Label10.Text = "Confirmar número celular del depositante"
        '
        'tipoProducto
        '
        Me.tipoProducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tipoProducto.FormattingEnabled = True
        Me.tipoProducto.Location = New System.Drawing.Point(217, 83)
        Me.tipoProducto.Name = "tipoProducto"
        Me.tipoProducto.Size = New System.Drawing.Size(201, 21)
        Me.tipoProducto.TabIndex = 0
        Me.tipoProducto.TabStop = False
        '
        'daviplata
        '
        Me.daviplata.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.daviplata.Location = New System.Drawing.Point(218, 128)
        Me.daviplata.MaxLength = 10
        Me.daviplata.Name = "daviplata"
        Me.daviplata.ShortcutsEnabled = False
        Me.daviplata.Size = New System.Drawing.Size(200, 20)
        Me.daviplata.TabIndex = 1
        Me.daviplata.TabStop = False
        '
        'valor
        '
        Me.valor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.valor.Enabled = False
        Me.valor.Location = New System.Drawing.Point(217, 167)
        Me.valor.MaxLength = 10
        Me.valor.Name = "valor"
        Me.valor.ShortcutsEnabled = False
        Me.valor.Size = New System.Drawing.Size(200, 20)
        Me.valor.TabIndex = 99
        Me.valor.TabStop = False
        '
        'tipoDocumento
        '
        Me.tipoDocumento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tipoDocumento.Enabled = False
        Me.tipoDocumento.FormattingEnabled = True
        Me.tipoDocumento.Location = New System.Drawing.Point(217, 211)
        Me.tipoDocumento.Name = "tipoDocumento"
        Me.tipoDocumento.Size = New System.Drawing.Size(201, 21)
        Me.tipoDocumento.TabIndex = 100
        Me.tipoDocumento.TabStop = False
        '
        'celular
        '
        Me.celular.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.celular.Enabled = False
        Me.celular.Location = New System.Drawing.Point(217, 289)
        Me.celular.MaxLength = 10
        Me.celular.Name = "celular"
        Me.celular.ShortcutsEnabled = False
        Me.celular.Size = New System.Drawing.Size(200, 20)
        Me.celular.TabIndex = 102
        Me.celular.TabStop = False
        '
        'documento
        '
        Me.documento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.documento.Enabled = False
        Me.documento.Location = New System.Drawing.Point(217, 250)
        Me.documento.MaxLength = 10
        Me.documento.Name = "documento"
        Me.documento.ShortcutsEnabled = False
        Me.documento.Size = New System.Drawing.Size(200, 20)
        Me.documento.TabIndex = 101
        Me.documento.TabStop = False
        '
        'valor_conf
        '
        Me.valor_conf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.valor_conf.Enabled = False
        Me.valor_conf.Location = New System.Drawing.Point(709, 167)
        Me.valor_conf.MaxLength = 10
        Me.valor_conf.Name = "valor_conf"
        Me.valor_conf.ShortcutsEnabled = False
        Me.valor_conf.Size = New System.Drawing.Size(201, 20)
        Me.valor_conf.TabIndex = 104
        Me.valor_conf.TabStop = False
        '
        'daviplata_conf
        '
        Me.daviplata_conf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.daviplata_conf.Enabled = False
        Me.daviplata_conf.Location = New System.Drawing.Point(707, 128)
        Me.daviplata_conf.MaxLength = 10
        Me.daviplata_conf.Name = "daviplata_conf"
        Me.daviplata_conf.ShortcutsEnabled = False
        Me.daviplata_conf.Size = New System.Drawing.Size(201, 20)
        Me.daviplata_conf.TabIndex = 103
        Me.daviplata_conf.TabStop = False
        '
        'celular_conf
        '
        Me.celular_conf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.celular_conf.Enabled = False
        Me.celular_conf.Location = New System.Drawing.Point(707, 288)
        Me.celular_conf.MaxLength = 10
        Me.celular_conf.Name = "celular_conf"
        Me.celular_conf.ShortcutsEnabled = False
        Me.celular_conf.Size = New System.Drawing.Size(201, 20)
        Me.celular_conf.TabIndex = 106
        Me.celular_conf.TabStop = False
        '
        'documento_conf
        '
        Me.documento_conf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.documento_conf.Enabled = False
        Me.documento_conf.Location = New System.Drawing.Point(707, 250)
        Me.documento_conf.MaxLength = 10
        Me.documento_conf.Name = "documento_conf"
        Me.documento_conf.ShortcutsEnabled = False
        Me.documento_conf.Size = New System.Drawing.Size(201, 20)
        Me.documento_conf.TabIndex = 105
        Me.documento_conf.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Location = New System.Drawing.Point(430, 404)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 29)
        Me.Button2.TabIndex = 109
        Me.Button2.TabStop = False
        Me.Button2.Text = "Anular"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(284, 404)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 29)
        Me.Button1.TabIndex = 108
        Me.Button1.TabStop = False
        Me.Button1.Text = "Confirmar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(-3, 474)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(940, 31)
        Me.PictureBox1.TabIndex = 83
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(-3, -1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(940, 31)
        Me.PictureBox3.TabIndex = 82
        Me.PictureBox3.TabStop = False
        '
        'DaviplataCashIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(928, 504)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.celular_conf)
        Me.Controls.Add(Me.documento_conf)
        Me.Controls.Add(Me.valor_conf)
        Me.Controls.Add(Me.daviplata_conf)
        Me.Controls.Add(Me.celular)
        Me.Controls.Add(Me.documento)
        Me.Controls.Add(Me.tipoDocumento)
        Me.Controls.Add(Me.valor)
        Me.Controls.Add(Me.daviplata)
        Me.Controls.Add(Me.tipoProducto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DaviplataCashIn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Abono a Daviplata "
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tipoProducto As System.Windows.Forms.ComboBox
    Friend WithEvents daviplata As System.Windows.Forms.TextBox
    Friend WithEvents valor As System.Windows.Forms.TextBox
    Friend WithEvents tipoDocumento As System.Windows.Forms.ComboBox
    Friend WithEvents celular As System.Windows.Forms.TextBox
    Friend WithEvents documento As System.Windows.Forms.TextBox
    Friend WithEvents valor_conf As System.Windows.Forms.TextBox
    Friend WithEvents daviplata_conf As System.Windows.Forms.TextBox
    Friend WithEvents celular_conf As System.Windows.Forms.TextBox
    Friend WithEvents documento_conf As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
