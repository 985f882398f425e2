<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PagarGiroForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PagarGiroForm))
        Me.FormSkin1 = New Skinner.FormSkin()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.documentoText = New System.Windows.Forms.TextBox()
        Me.pinText = New System.Windows.Forms.TextBox()
        Me.PIN = New System.Windows.Forms.Label()
        Me.respuestaLbl = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FormSkin1
        '
        Me.FormSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.FormSkin1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormSkin1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.FormSkin1.Location = New System.Drawing.Point(0, 0)
        Me.FormSkin1.Name = "FormSkin1"
        Me.FormSkin1.Size = New System.Drawing.Size(647, 467)
        Me.FormSkin1.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(110, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Documento"
        '
        'documentoText
        '
        Me.documentoText.Location = New System.Drawing.Point(177, 77)
        Me.documentoText.Name = "documentoText"
        Me.documentoText.Size = New System.Drawing.Size(100, 20)
        Me.documentoText.TabIndex = 1
        '
        'pinText
        '
        Me.pinText.Location = New System.Drawing.Point(327, 77)
        Me.pinText.Name = "pinText"
        Me.pinText.Size = New System.Drawing.Size(100, 20)
        Me.pinText.TabIndex = 2
        '
        'PIN
        '
        Me.PIN.AutoSize = True
        Me.PIN.Location = New System.Drawing.Point(296, 77)
        Me.PIN.Name = "PIN"
        Me.PIN.Size = New System.Drawing.Size(25, 13)
        Me.PIN.TabIndex = 36
        Me.PIN.Text = "PIN"
        '
        'respuestaLbl
        '
        Me.respuestaLbl.AutoSize = True
        Me.respuestaLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.respuestaLbl.Location = New System.Drawing.Point(19, 109)
        Me.respuestaLbl.Name = "respuestaLbl"
        Me.respuestaLbl.Size = New System.Drawing.Size(0, 20)
        Me.respuestaLbl.TabIndex = 39
        Me.respuestaLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.claveText)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.valorPagarLbl)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DestinatarioText)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.remitenteText)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(113, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(377, 171)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informacion del Giro"
        '
        'claveText
        '
        Me.claveText.Location = New System.Drawing.Point(101, 129)
        Me.claveText.Name = "claveText"
        Me.claveText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.claveText.Size = New System.Drawing.Size(100, 20)
        Me.claveText.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 132)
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
        Me.Button2.Location = New System.Drawing.Point(299, 344)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 27)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "ANULAR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'okPagar
        '
        Me.okPagar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okPagar.Enabled = False
        Me.okPagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okPagar.Location = New System.Drawing.Point(195, 344)
        Me.okPagar.Name = "okPagar"
        Me.okPagar.Size = New System.Drawing.Size(89, 27)
        Me.okPagar.TabIndex = 5
        Me.okPagar.Text = "CONFIRMAR"
        Me.okPagar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.search1
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Location = New System.Drawing.Point(443, 66)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 40)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PagarGiroForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 467)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.okPagar)
        Me.Controls.Add(Me.respuestaLbl)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pinText)
        Me.Controls.Add(Me.PIN)
        Me.Controls.Add(Me.documentoText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FormSkin1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PagarGiroForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PagarGiroForm"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormSkin1 As Skinner.FormSkin
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents documentoText As System.Windows.Forms.TextBox
    Friend WithEvents pinText As System.Windows.Forms.TextBox
    Friend WithEvents PIN As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents respuestaLbl As System.Windows.Forms.Label
    Friend WithEvents okPagar As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents valorPagarLbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DestinatarioText As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents remitenteText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents claveText As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
