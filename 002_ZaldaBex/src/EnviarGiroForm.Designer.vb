<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnviarGiroForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EnviarGiroForm))
        Me.FormSkin1 = New Skinner.FormSkin()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.telefonoRemText = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.apellidosRemText = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nombreRemText = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ccNitRemText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.oficinaRemCombo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.incluirCargosCheck = New System.Windows.Forms.CheckBox()
        Me.valorGiroText = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.telefonoDestText = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.apellidosDestText = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nombresDestText = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ccNitDestText = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.oficinaDestCombo = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.valorTotalLbl = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.valorOtrosLbl = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.valorFleteLbl = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.valorGiroLbl = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.claveText = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'FormSkin1
        '
        Me.FormSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.FormSkin1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormSkin1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.FormSkin1.Location = New System.Drawing.Point(0, 0)
        Me.FormSkin1.Name = "FormSkin1"
        Me.FormSkin1.Size = New System.Drawing.Size(729, 461)
        Me.FormSkin1.TabIndex = 33
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.telefonoRemText)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.apellidosRemText)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.nombreRemText)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ccNitRemText)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.oficinaRemCombo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(345, 180)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Remitente"
        '
        'telefonoRemText
        '
        Me.telefonoRemText.Location = New System.Drawing.Point(173, 134)
        Me.telefonoRemText.Name = "telefonoRemText"
        Me.telefonoRemText.Size = New System.Drawing.Size(121, 20)
        Me.telefonoRemText.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(34, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Telefono Contacto"
        '
        'apellidosRemText
        '
        Me.apellidosRemText.Location = New System.Drawing.Point(173, 108)
        Me.apellidosRemText.Name = "apellidosRemText"
        Me.apellidosRemText.Size = New System.Drawing.Size(121, 20)
        Me.apellidosRemText.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Apellidos"
        '
        'nombreRemText
        '
        Me.nombreRemText.Location = New System.Drawing.Point(173, 82)
        Me.nombreRemText.Name = "nombreRemText"
        Me.nombreRemText.Size = New System.Drawing.Size(121, 20)
        Me.nombreRemText.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nombres"
        '
        'ccNitRemText
        '
        Me.ccNitRemText.Location = New System.Drawing.Point(173, 56)
        Me.ccNitRemText.MaxLength = 15
        Me.ccNitRemText.Name = "ccNitRemText"
        Me.ccNitRemText.Size = New System.Drawing.Size(121, 20)
        Me.ccNitRemText.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "CC/NIT"
        '
        'oficinaRemCombo
        '
        Me.oficinaRemCombo.FormattingEnabled = True
        Me.oficinaRemCombo.Location = New System.Drawing.Point(173, 31)
        Me.oficinaRemCombo.Name = "oficinaRemCombo"
        Me.oficinaRemCombo.Size = New System.Drawing.Size(121, 21)
        Me.oficinaRemCombo.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Oficina"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.incluirCargosCheck)
        Me.GroupBox2.Controls.Add(Me.valorGiroText)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.telefonoDestText)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.apellidosDestText)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.nombresDestText)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ccNitDestText)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.oficinaDestCombo)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(372, 73)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(345, 205)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Destinatario"
        '
        'incluirCargosCheck
        '
        Me.incluirCargosCheck.AutoSize = True
        Me.incluirCargosCheck.Location = New System.Drawing.Point(173, 183)
        Me.incluirCargosCheck.Name = "incluirCargosCheck"
        Me.incluirCargosCheck.Size = New System.Drawing.Size(90, 17)
        Me.incluirCargosCheck.TabIndex = 12
        Me.incluirCargosCheck.Text = "Incluir Cargos"
        Me.incluirCargosCheck.UseVisualStyleBackColor = True
        '
        'valorGiroText
        '
        Me.valorGiroText.Location = New System.Drawing.Point(173, 160)
        Me.valorGiroText.Name = "valorGiroText"
        Me.valorGiroText.Size = New System.Drawing.Size(121, 20)
        Me.valorGiroText.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(34, 167)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Valor Giro"
        '
        'telefonoDestText
        '
        Me.telefonoDestText.Location = New System.Drawing.Point(173, 134)
        Me.telefonoDestText.Name = "telefonoDestText"
        Me.telefonoDestText.Size = New System.Drawing.Size(121, 20)
        Me.telefonoDestText.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(34, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Telefono Contacto"
        '
        'apellidosDestText
        '
        Me.apellidosDestText.Location = New System.Drawing.Point(173, 108)
        Me.apellidosDestText.Name = "apellidosDestText"
        Me.apellidosDestText.Size = New System.Drawing.Size(121, 20)
        Me.apellidosDestText.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(34, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Apellidos"
        '
        'nombresDestText
        '
        Me.nombresDestText.Location = New System.Drawing.Point(173, 82)
        Me.nombresDestText.Name = "nombresDestText"
        Me.nombresDestText.Size = New System.Drawing.Size(121, 20)
        Me.nombresDestText.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(34, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Nombres"
        '
        'ccNitDestText
        '
        Me.ccNitDestText.Location = New System.Drawing.Point(173, 56)
        Me.ccNitDestText.MaxLength = 15
        Me.ccNitDestText.Name = "ccNitDestText"
        Me.ccNitDestText.Size = New System.Drawing.Size(121, 20)
        Me.ccNitDestText.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(34, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "CC/NIT"
        '
        'oficinaDestCombo
        '
        Me.oficinaDestCombo.FormattingEnabled = True
        Me.oficinaDestCombo.Location = New System.Drawing.Point(173, 31)
        Me.oficinaDestCombo.Name = "oficinaDestCombo"
        Me.oficinaDestCombo.Size = New System.Drawing.Size(121, 21)
        Me.oficinaDestCombo.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Oficina"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(198, 256)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(168, 22)
        Me.Button2.TabIndex = 37
        Me.Button2.Text = "Cotizar Giro"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.valorTotalLbl)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.valorOtrosLbl)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.valorFleteLbl)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.valorGiroLbl)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(21, 284)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(345, 165)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cotizacion"
        '
        'valorTotalLbl
        '
        Me.valorTotalLbl.AutoSize = True
        Me.valorTotalLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorTotalLbl.Location = New System.Drawing.Point(173, 110)
        Me.valorTotalLbl.Name = "valorTotalLbl"
        Me.valorTotalLbl.Size = New System.Drawing.Size(21, 24)
        Me.valorTotalLbl.TabIndex = 42
        Me.valorTotalLbl.Text = "0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(34, 118)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Total"
        '
        'valorOtrosLbl
        '
        Me.valorOtrosLbl.AutoSize = True
        Me.valorOtrosLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorOtrosLbl.Location = New System.Drawing.Point(173, 69)
        Me.valorOtrosLbl.Name = "valorOtrosLbl"
        Me.valorOtrosLbl.Size = New System.Drawing.Size(21, 24)
        Me.valorOtrosLbl.TabIndex = 40
        Me.valorOtrosLbl.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(34, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Otros"
        '
        'valorFleteLbl
        '
        Me.valorFleteLbl.AutoSize = True
        Me.valorFleteLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorFleteLbl.Location = New System.Drawing.Point(173, 45)
        Me.valorFleteLbl.Name = "valorFleteLbl"
        Me.valorFleteLbl.Size = New System.Drawing.Size(21, 24)
        Me.valorFleteLbl.TabIndex = 3
        Me.valorFleteLbl.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(34, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Flete"
        '
        'valorGiroLbl
        '
        Me.valorGiroLbl.AutoSize = True
        Me.valorGiroLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorGiroLbl.Location = New System.Drawing.Point(173, 21)
        Me.valorGiroLbl.Name = "valorGiroLbl"
        Me.valorGiroLbl.Size = New System.Drawing.Size(21, 24)
        Me.valorGiroLbl.TabIndex = 1
        Me.valorGiroLbl.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(34, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Valor del Giro"
        '
        'claveText
        '
        Me.claveText.Location = New System.Drawing.Point(510, 313)
        Me.claveText.Name = "claveText"
        Me.claveText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.claveText.Size = New System.Drawing.Size(121, 20)
        Me.claveText.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(458, 316)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Clave"
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(551, 347)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 27)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "ANULAR"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(448, 347)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(89, 27)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "CONFIRMAR"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'EnviarGiroForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 461)
        Me.Controls.Add(Me.claveText)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FormSkin1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EnviarGiroForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enviar Giro"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormSkin1 As Skinner.FormSkin
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents apellidosRemText As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nombreRemText As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ccNitRemText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents oficinaRemCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents telefonoRemText As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents telefonoDestText As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents apellidosDestText As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nombresDestText As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ccNitDestText As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents oficinaDestCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents valorGiroText As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents incluirCargosCheck As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents valorGiroLbl As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents valorFleteLbl As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents valorTotalLbl As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents valorOtrosLbl As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents claveText As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
