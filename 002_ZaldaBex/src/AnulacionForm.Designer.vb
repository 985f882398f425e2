<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnulacionForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnulacionForm))
        Me.pinText = New System.Windows.Forms.TextBox()
        Me.PIN = New System.Windows.Forms.Label()
        Me.documentoText = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.trasladoCheck = New System.Windows.Forms.CheckBox()
        Me.claveText = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.valorPagarLbl = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DestinatarioText = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.remitenteText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.okPagar = New System.Windows.Forms.Button()
        Me.tipoDeAnulacionCombo = New System.Windows.Forms.ComboBox()
        Me.respuestaLbl = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pinText
        '
        Me.pinText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.pinText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pinText.Location = New System.Drawing.Point(248, 63)
        Me.pinText.Name = "pinText"
        Me.pinText.Size = New System.Drawing.Size(100, 20)
        Me.pinText.TabIndex = 2
        '
        'PIN
        '
        Me.PIN.AutoSize = True
        Me.PIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PIN.Location = New System.Drawing.Point(217, 63)
        Me.PIN.Name = "PIN"
        Me.PIN.Size = New System.Drawing.Size(25, 13)
        Me.PIN.TabIndex = 41
        Me.PIN.Text = "PIN"
        '
        'documentoText
        '
        Me.documentoText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.documentoText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.documentoText.Location = New System.Drawing.Point(98, 63)
        Me.documentoText.Name = "documentoText"
        Me.documentoText.Size = New System.Drawing.Size(100, 20)
        Me.documentoText.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(31, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Documento"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = Global.ZaldaBex.My.Resources.Resources.search1
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Location = New System.Drawing.Point(504, 53)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 40)
        Me.Button1.TabIndex = 4
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.trasladoCheck)
        Me.GroupBox1.Controls.Add(Me.claveText)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.valorPagarLbl)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DestinatarioText)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.remitenteText)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(118, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(377, 197)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informacion del Giro a Anular"
        '
        'trasladoCheck
        '
        Me.trasladoCheck.AutoSize = True
        Me.trasladoCheck.Location = New System.Drawing.Point(101, 131)
        Me.trasladoCheck.Name = "trasladoCheck"
        Me.trasladoCheck.Size = New System.Drawing.Size(141, 17)
        Me.trasladoCheck.TabIndex = 56
        Me.trasladoCheck.Text = "Anulacion por Traslado?"
        Me.trasladoCheck.UseVisualStyleBackColor = True
        Me.trasladoCheck.Visible = False
        '
        'claveText
        '
        Me.claveText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.claveText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.claveText.Location = New System.Drawing.Point(101, 163)
        Me.claveText.Name = "claveText"
        Me.claveText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.claveText.Size = New System.Drawing.Size(100, 20)
        Me.claveText.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Clave"
        '
        'valorPagarLbl
        '
        Me.valorPagarLbl.AutoSize = True
        Me.valorPagarLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorPagarLbl.Location = New System.Drawing.Point(208, 94)
        Me.valorPagarLbl.Name = "valorPagarLbl"
        Me.valorPagarLbl.Size = New System.Drawing.Size(74, 31)
        Me.valorPagarLbl.TabIndex = 55
        Me.valorPagarLbl.Text = "$ 0.0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Valor a Pagar"
        '
        'DestinatarioText
        '
        Me.DestinatarioText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.DestinatarioText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DestinatarioText.Enabled = False
        Me.DestinatarioText.Location = New System.Drawing.Point(101, 65)
        Me.DestinatarioText.Name = "DestinatarioText"
        Me.DestinatarioText.Size = New System.Drawing.Size(270, 20)
        Me.DestinatarioText.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Destinatario"
        '
        'remitenteText
        '
        Me.remitenteText.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.remitenteText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.remitenteText.Enabled = False
        Me.remitenteText.Location = New System.Drawing.Point(103, 25)
        Me.remitenteText.Name = "remitenteText"
        Me.remitenteText.Size = New System.Drawing.Size(268, 20)
        Me.remitenteText.TabIndex = 51
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Remitente"
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(304, 343)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 27)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "ANULAR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'okPagar
        '
        Me.okPagar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okPagar.Enabled = False
        Me.okPagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okPagar.Location = New System.Drawing.Point(201, 343)
        Me.okPagar.Name = "okPagar"
        Me.okPagar.Size = New System.Drawing.Size(89, 27)
        Me.okPagar.TabIndex = 6
        Me.okPagar.Text = "CONFIRMAR"
        Me.okPagar.UseVisualStyleBackColor = True
        '
        'tipoDeAnulacionCombo
        '
        Me.tipoDeAnulacionCombo.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tipoDeAnulacionCombo.FormattingEnabled = True
        Me.tipoDeAnulacionCombo.Items.AddRange(New Object() {"GIRO", "PAGO"})
        Me.tipoDeAnulacionCombo.Location = New System.Drawing.Point(374, 63)
        Me.tipoDeAnulacionCombo.Name = "tipoDeAnulacionCombo"
        Me.tipoDeAnulacionCombo.Size = New System.Drawing.Size(121, 21)
        Me.tipoDeAnulacionCombo.TabIndex = 3
        '
        'respuestaLbl
        '
        Me.respuestaLbl.AutoSize = True
        Me.respuestaLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.respuestaLbl.Location = New System.Drawing.Point(30, 99)
        Me.respuestaLbl.Name = "respuestaLbl"
        Me.respuestaLbl.Size = New System.Drawing.Size(0, 20)
        Me.respuestaLbl.TabIndex = 57
        Me.respuestaLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = Global.ZaldaBex.My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(-1, -1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(634, 31)
        Me.PictureBox3.TabIndex = 79
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.ZaldaBex.My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 386)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(634, 31)
        Me.PictureBox1.TabIndex = 80
        Me.PictureBox1.TabStop = False
        '
        'AnulacionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(630, 415)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.respuestaLbl)
        Me.Controls.Add(Me.tipoDeAnulacionCombo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.okPagar)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pinText)
        Me.Controls.Add(Me.PIN)
        Me.Controls.Add(Me.documentoText)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AnulacionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AnulacionForm"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pinText As System.Windows.Forms.TextBox
    Friend WithEvents PIN As System.Windows.Forms.Label
    Friend WithEvents documentoText As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents claveText As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents valorPagarLbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DestinatarioText As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents remitenteText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents okPagar As System.Windows.Forms.Button
    Friend WithEvents tipoDeAnulacionCombo As System.Windows.Forms.ComboBox
    Friend WithEvents respuestaLbl As System.Windows.Forms.Label
    Friend WithEvents trasladoCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
