<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecaudoAlterno
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecaudoAlterno))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb_ref1 = New System.Windows.Forms.Label()
        Me.lb_ref2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lb_confirmar_ref1 = New System.Windows.Forms.Label()
        Me.lb_confirmar_ref2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_codigo_convenio = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_IAC = New System.Windows.Forms.TextBox()
        Me.txt_ref1 = New System.Windows.Forms.TextBox()
        Me.txt_ref2 = New System.Windows.Forms.TextBox()
        Me.txt_valor = New System.Windows.Forms.TextBox()
        Me.txt_fecha = New System.Windows.Forms.TextBox()
        Me.txt_celular = New System.Windows.Forms.TextBox()
        Me.txt_conf_ref1 = New System.Windows.Forms.TextBox()
        Me.txt_conf_ref2 = New System.Windows.Forms.TextBox()
        Me.txt_conf_valor = New System.Windows.Forms.TextBox()
        Me.txt_conf_celular = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lb_nombre_convenio = New System.Windows.Forms.Label()
        Me.lb_conf_ref1 = New System.Windows.Forms.Label()
        Me.lb_conf_ref2 = New System.Windows.Forms.Label()
        Me.txt_clave = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txt_buscar_codConvenio_NumCuenta = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_confirmar_buscar_codConvenio_NumCuenta = New System.Windows.Forms.TextBox()
        Me.tipodeCuenta = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTipodecuenta = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(188, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(203, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Código del Convenio o número de cuenta"
        '
        'lb_ref1
        '
        Me.lb_ref1.AutoSize = True
        Me.lb_ref1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_ref1.Location = New System.Drawing.Point(12, 201)
        Me.lb_ref1.Name = "lb_ref1"
        Me.lb_ref1.Size = New System.Drawing.Size(68, 13)
        Me.lb_ref1.TabIndex = 13
        Me.lb_ref1.Text = "Referencia 1"
        '
        'lb_ref2
        '
        Me.lb_ref2.AutoSize = True
        Me.lb_ref2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_ref2.Location = New System.Drawing.Point(12, 232)
        Me.lb_ref2.Name = "lb_ref2"
        Me.lb_ref2.Size = New System.Drawing.Size(68, 13)
        Me.lb_ref2.TabIndex = 14
        Me.lb_ref2.Text = "Referencia 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Location = New System.Drawing.Point(12, 262)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Valor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(12, 295)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Fecha"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(180, 362)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Celular"
        '
        'lb_confirmar_ref1
        '
        Me.lb_confirmar_ref1.AutoSize = True
        Me.lb_confirmar_ref1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_confirmar_ref1.Location = New System.Drawing.Point(385, 196)
        Me.lb_confirmar_ref1.Name = "lb_confirmar_ref1"
        Me.lb_confirmar_ref1.Size = New System.Drawing.Size(69, 13)
        Me.lb_confirmar_ref1.TabIndex = 18
        Me.lb_confirmar_ref1.Text = "Confirmar      "
        '
        'lb_confirmar_ref2
        '
        Me.lb_confirmar_ref2.AutoSize = True
        Me.lb_confirmar_ref2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_confirmar_ref2.Location = New System.Drawing.Point(385, 227)
        Me.lb_confirmar_ref2.Name = "lb_confirmar_ref2"
        Me.lb_confirmar_ref2.Size = New System.Drawing.Size(72, 13)
        Me.lb_confirmar_ref2.TabIndex = 19
        Me.lb_confirmar_ref2.Text = "Confirmar       "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(385, 257)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Confirmar Valor"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(534, 362)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Confirmar Celular"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(271, 405)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Clave Aliado"
        '
        'txt_codigo_convenio
        '
        Me.txt_codigo_convenio.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_codigo_convenio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_convenio.Location = New System.Drawing.Point(243, 43)
        Me.txt_codigo_convenio.MaxLength = 13
        Me.txt_codigo_convenio.Name = "txt_codigo_convenio"
        Me.txt_codigo_convenio.Size = New System.Drawing.Size(185, 20)
        Me.txt_codigo_convenio.TabIndex = 2
        Me.txt_codigo_convenio.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Location = New System.Drawing.Point(34, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(203, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Código del Convenio o número de cuenta"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(469, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "IAC"
        Me.Label13.Visible = False
        '
        'txt_IAC
        '
        Me.txt_IAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_IAC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_IAC.Location = New System.Drawing.Point(507, 43)
        Me.txt_IAC.MaxLength = 13
        Me.txt_IAC.Name = "txt_IAC"
        Me.txt_IAC.Size = New System.Drawing.Size(185, 20)
        Me.txt_IAC.TabIndex = 3
        Me.txt_IAC.Visible = False
        '
        'txt_ref1
        '
        Me.txt_ref1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_ref1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ref1.Enabled = False
        Me.txt_ref1.Location = New System.Drawing.Point(243, 194)
        Me.txt_ref1.MaxLength = 32
        Me.txt_ref1.Name = "txt_ref1"
        Me.txt_ref1.Size = New System.Drawing.Size(136, 20)
        Me.txt_ref1.TabIndex = 5
        Me.txt_ref1.TabStop = False
        '
        'txt_ref2
        '
        Me.txt_ref2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_ref2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ref2.Enabled = False
        Me.txt_ref2.Location = New System.Drawing.Point(243, 225)
        Me.txt_ref2.MaxLength = 32
        Me.txt_ref2.Name = "txt_ref2"
        Me.txt_ref2.Size = New System.Drawing.Size(136, 20)
        Me.txt_ref2.TabIndex = 6
        Me.txt_ref2.TabStop = False
        '
        'txt_valor
        '
        Me.txt_valor.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor.Enabled = False
        Me.txt_valor.Location = New System.Drawing.Point(243, 255)
        Me.txt_valor.MaxLength = 10
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(136, 20)
        Me.txt_valor.TabIndex = 7
        Me.txt_valor.TabStop = False
        '
        'txt_fecha
        '
        Me.txt_fecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_fecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_fecha.Enabled = False
        Me.txt_fecha.Location = New System.Drawing.Point(243, 288)
        Me.txt_fecha.MaxLength = 10
        Me.txt_fecha.Name = "txt_fecha"
        Me.txt_fecha.Size = New System.Drawing.Size(136, 20)
        Me.txt_fecha.TabIndex = 8
        Me.txt_fecha.TabStop = False
        '
        'txt_celular
        '
        Me.txt_celular.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_celular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_celular.Enabled = False
        Me.txt_celular.Location = New System.Drawing.Point(229, 359)
        Me.txt_celular.MaxLength = 10
        Me.txt_celular.Name = "txt_celular"
        Me.txt_celular.Size = New System.Drawing.Size(150, 20)
        Me.txt_celular.TabIndex = 9
        Me.txt_celular.TabStop = False
        '
        'txt_conf_ref1
        '
        Me.txt_conf_ref1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_conf_ref1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conf_ref1.Enabled = False
        Me.txt_conf_ref1.Location = New System.Drawing.Point(693, 194)
        Me.txt_conf_ref1.MaxLength = 32
        Me.txt_conf_ref1.Name = "txt_conf_ref1"
        Me.txt_conf_ref1.Size = New System.Drawing.Size(138, 20)
        Me.txt_conf_ref1.TabIndex = 10
        Me.txt_conf_ref1.TabStop = False
        '
        'txt_conf_ref2
        '
        Me.txt_conf_ref2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_conf_ref2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conf_ref2.Enabled = False
        Me.txt_conf_ref2.Location = New System.Drawing.Point(693, 225)
        Me.txt_conf_ref2.MaxLength = 32
        Me.txt_conf_ref2.Name = "txt_conf_ref2"
        Me.txt_conf_ref2.Size = New System.Drawing.Size(138, 20)
        Me.txt_conf_ref2.TabIndex = 11
        Me.txt_conf_ref2.TabStop = False
        '
        'txt_conf_valor
        '
        Me.txt_conf_valor.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_conf_valor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conf_valor.Enabled = False
        Me.txt_conf_valor.Location = New System.Drawing.Point(693, 255)
        Me.txt_conf_valor.MaxLength = 10
        Me.txt_conf_valor.Name = "txt_conf_valor"
        Me.txt_conf_valor.Size = New System.Drawing.Size(138, 20)
        Me.txt_conf_valor.TabIndex = 12
        Me.txt_conf_valor.TabStop = False
        '
        'txt_conf_celular
        '
        Me.txt_conf_celular.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_conf_celular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_conf_celular.Enabled = False
        Me.txt_conf_celular.Location = New System.Drawing.Point(634, 359)
        Me.txt_conf_celular.MaxLength = 10
        Me.txt_conf_celular.Name = "txt_conf_celular"
        Me.txt_conf_celular.Size = New System.Drawing.Size(150, 20)
        Me.txt_conf_celular.TabIndex = 13
        Me.txt_conf_celular.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(443, 437)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 27)
        Me.Button2.TabIndex = 16
        Me.Button2.TabStop = False
        Me.Button2.Text = "ANULAR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(340, 437)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 27)
        Me.Button3.TabIndex = 15
        Me.Button3.TabStop = False
        Me.Button3.Text = "CONFIRMAR"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(81, 325)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(692, 16)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Favor digite el número de celular al cual se enviará el mensaje de texto confirma" & _
            "ndo la transacción"
        '
        'lb_nombre_convenio
        '
        Me.lb_nombre_convenio.AutoSize = True
        Me.lb_nombre_convenio.BackColor = System.Drawing.Color.Transparent
        Me.lb_nombre_convenio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_nombre_convenio.Location = New System.Drawing.Point(187, 155)
        Me.lb_nombre_convenio.Name = "lb_nombre_convenio"
        Me.lb_nombre_convenio.Size = New System.Drawing.Size(73, 20)
        Me.lb_nombre_convenio.TabIndex = 40
        Me.lb_nombre_convenio.Text = "Label15"
        Me.lb_nombre_convenio.Visible = False
        '
        'lb_conf_ref1
        '
        Me.lb_conf_ref1.AutoSize = True
        Me.lb_conf_ref1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_conf_ref1.Location = New System.Drawing.Point(437, 196)
        Me.lb_conf_ref1.Name = "lb_conf_ref1"
        Me.lb_conf_ref1.Size = New System.Drawing.Size(68, 13)
        Me.lb_conf_ref1.TabIndex = 41
        Me.lb_conf_ref1.Text = "Referencia 1"
        '
        'lb_conf_ref2
        '
        Me.lb_conf_ref2.AutoSize = True
        Me.lb_conf_ref2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_conf_ref2.Location = New System.Drawing.Point(437, 227)
        Me.lb_conf_ref2.Name = "lb_conf_ref2"
        Me.lb_conf_ref2.Size = New System.Drawing.Size(68, 13)
        Me.lb_conf_ref2.TabIndex = 42
        Me.lb_conf_ref2.Text = "Referencia 2"
        '
        'txt_clave
        '
        Me.txt_clave.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_clave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_clave.Enabled = False
        Me.txt_clave.Location = New System.Drawing.Point(355, 402)
        Me.txt_clave.MaxLength = 10
        Me.txt_clave.Name = "txt_clave"
        Me.txt_clave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_clave.ShortcutsEnabled = False
        Me.txt_clave.Size = New System.Drawing.Size(163, 20)
        Me.txt_clave.TabIndex = 14
        Me.txt_clave.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Button1.Location = New System.Drawing.Point(537, 398)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 26)
        Me.Button1.TabIndex = 17
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(-2, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(848, 31)
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox2.Location = New System.Drawing.Point(-2, 505)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(848, 31)
        Me.PictureBox2.TabIndex = 45
        Me.PictureBox2.TabStop = False
        '
        'txt_buscar_codConvenio_NumCuenta
        '
        Me.txt_buscar_codConvenio_NumCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_buscar_codConvenio_NumCuenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_buscar_codConvenio_NumCuenta.Location = New System.Drawing.Point(418, 80)
        Me.txt_buscar_codConvenio_NumCuenta.MaxLength = 13
        Me.txt_buscar_codConvenio_NumCuenta.Name = "txt_buscar_codConvenio_NumCuenta"
        Me.txt_buscar_codConvenio_NumCuenta.ShortcutsEnabled = False
        Me.txt_buscar_codConvenio_NumCuenta.Size = New System.Drawing.Size(227, 20)
        Me.txt_buscar_codConvenio_NumCuenta.TabIndex = 1
        Me.txt_buscar_codConvenio_NumCuenta.TabStop = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(659, 92)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 4
        Me.Button4.TabStop = False
        Me.Button4.Text = "Buscar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Location = New System.Drawing.Point(141, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Confirmar Código del Convenio o número de cuenta"
        '
        'txt_confirmar_buscar_codConvenio_NumCuenta
        '
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.Location = New System.Drawing.Point(418, 106)
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.MaxLength = 13
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.Name = "txt_confirmar_buscar_codConvenio_NumCuenta"
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.ShortcutsEnabled = False
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.Size = New System.Drawing.Size(227, 20)
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.TabIndex = 2
        Me.txt_confirmar_buscar_codConvenio_NumCuenta.TabStop = False
        '
        'tipodeCuenta
        '
        Me.tipodeCuenta.FormattingEnabled = True
        Me.tipodeCuenta.Location = New System.Drawing.Point(451, 132)
        Me.tipodeCuenta.Name = "tipodeCuenta"
        Me.tipodeCuenta.Size = New System.Drawing.Size(227, 21)
        Me.tipodeCuenta.TabIndex = 3
        Me.tipodeCuenta.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(311, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 20)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Tipo de Cuenta"
        '
        'lblTipodecuenta
        '
        Me.lblTipodecuenta.AutoSize = True
        Me.lblTipodecuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipodecuenta.Location = New System.Drawing.Point(429, 136)
        Me.lblTipodecuenta.Name = "lblTipodecuenta"
        Me.lblTipodecuenta.Size = New System.Drawing.Size(0, 20)
        Me.lblTipodecuenta.TabIndex = 51
        '
        'RecaudoAlterno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(843, 536)
        Me.Controls.Add(Me.lblTipodecuenta)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tipodeCuenta)
        Me.Controls.Add(Me.txt_confirmar_buscar_codConvenio_NumCuenta)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.txt_buscar_codConvenio_NumCuenta)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txt_clave)
        Me.Controls.Add(Me.lb_conf_ref2)
        Me.Controls.Add(Me.lb_conf_ref1)
        Me.Controls.Add(Me.lb_nombre_convenio)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txt_conf_celular)
        Me.Controls.Add(Me.txt_conf_valor)
        Me.Controls.Add(Me.txt_conf_ref2)
        Me.Controls.Add(Me.txt_conf_ref1)
        Me.Controls.Add(Me.txt_celular)
        Me.Controls.Add(Me.txt_fecha)
        Me.Controls.Add(Me.txt_valor)
        Me.Controls.Add(Me.txt_ref2)
        Me.Controls.Add(Me.txt_ref1)
        Me.Controls.Add(Me.txt_IAC)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_codigo_convenio)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lb_confirmar_ref2)
        Me.Controls.Add(Me.lb_confirmar_ref1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lb_ref2)
        Me.Controls.Add(Me.lb_ref1)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RecaudoAlterno"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recaudo Alterno"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb_ref1 As System.Windows.Forms.Label
    Friend WithEvents lb_ref2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lb_confirmar_ref1 As System.Windows.Forms.Label
    Friend WithEvents lb_confirmar_ref2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_codigo_convenio As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_IAC As System.Windows.Forms.TextBox
    Friend WithEvents txt_ref1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_ref2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_valor As System.Windows.Forms.TextBox
    Friend WithEvents txt_fecha As System.Windows.Forms.TextBox
    Friend WithEvents txt_celular As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_ref1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_ref2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_valor As System.Windows.Forms.TextBox
    Friend WithEvents txt_conf_celular As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lb_nombre_convenio As System.Windows.Forms.Label
    Friend WithEvents lb_conf_ref1 As System.Windows.Forms.Label
    Friend WithEvents lb_conf_ref2 As System.Windows.Forms.Label
    Friend WithEvents txt_clave As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_buscar_codConvenio_NumCuenta As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_confirmar_buscar_codConvenio_NumCuenta As System.Windows.Forms.TextBox
    Friend WithEvents tipodeCuenta As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblTipodecuenta As System.Windows.Forms.Label
End Class
