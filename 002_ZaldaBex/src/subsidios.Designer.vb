<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subsidios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subsidios))
        Me.FormSkin1 = New Skinner.FormSkin()
        Me.Picture = New System.Windows.Forms.PictureBox()
        Me.cedulaTxt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.okPagar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cedulaTerceroTxt = New System.Windows.Forms.TextBox()
        Me.cedulaTerceroLbl = New System.Windows.Forms.Label()
        Me.nombreTerceroTxt = New System.Windows.Forms.TextBox()
        Me.nombreTerceroLbl = New System.Windows.Forms.Label()
        Me.poderRadio = New System.Windows.Forms.RadioButton()
        Me.claveText = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.valorPagarLbl = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.apellidosText = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nombresText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.FormSkin1.Size = New System.Drawing.Size(535, 597)
        Me.FormSkin1.TabIndex = 8
        '
        'Picture
        '
        Me.Picture.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Picture.BackColor = System.Drawing.Color.Transparent
        Me.Picture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Picture.Location = New System.Drawing.Point(179, 392)
        Me.Picture.Name = "Picture"
        Me.Picture.Size = New System.Drawing.Size(144, 148)
        Me.Picture.TabIndex = 9
        Me.Picture.TabStop = False
        '
        'cedulaTxt
        '
        Me.cedulaTxt.Location = New System.Drawing.Point(144, 75)
        Me.cedulaTxt.MaxLength = 15
        Me.cedulaTxt.Name = "cedulaTxt"
        Me.cedulaTxt.Size = New System.Drawing.Size(100, 20)
        Me.cedulaTxt.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(82, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Cedula"
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(250, 545)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 27)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "ANULAR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'okPagar
        '
        Me.okPagar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okPagar.Enabled = False
        Me.okPagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okPagar.Location = New System.Drawing.Point(154, 545)
        Me.okPagar.Name = "okPagar"
        Me.okPagar.Size = New System.Drawing.Size(89, 27)
        Me.okPagar.TabIndex = 13
        Me.okPagar.Text = "CONFIRMAR"
        Me.okPagar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.search1
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.Location = New System.Drawing.Point(268, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 40)
        Me.Button1.TabIndex = 12
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cedulaTerceroTxt)
        Me.GroupBox1.Controls.Add(Me.cedulaTerceroLbl)
        Me.GroupBox1.Controls.Add(Me.nombreTerceroTxt)
        Me.GroupBox1.Controls.Add(Me.nombreTerceroLbl)
        Me.GroupBox1.Controls.Add(Me.poderRadio)
        Me.GroupBox1.Controls.Add(Me.claveText)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.valorPagarLbl)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.apellidosText)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.nombresText)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(76, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(377, 276)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informacion del Subsidio"
        '
        'cedulaTerceroTxt
        '
        Me.cedulaTerceroTxt.Location = New System.Drawing.Point(103, 209)
        Me.cedulaTerceroTxt.Name = "cedulaTerceroTxt"
        Me.cedulaTerceroTxt.Size = New System.Drawing.Size(98, 20)
        Me.cedulaTerceroTxt.TabIndex = 60
        Me.cedulaTerceroTxt.Visible = False
        '
        'cedulaTerceroLbl
        '
        Me.cedulaTerceroLbl.AutoSize = True
        Me.cedulaTerceroLbl.Location = New System.Drawing.Point(36, 209)
        Me.cedulaTerceroLbl.Name = "cedulaTerceroLbl"
        Me.cedulaTerceroLbl.Size = New System.Drawing.Size(50, 13)
        Me.cedulaTerceroLbl.TabIndex = 59
        Me.cedulaTerceroLbl.Text = "CEDULA"
        Me.cedulaTerceroLbl.Visible = False
        '
        'nombreTerceroTxt
        '
        Me.nombreTerceroTxt.Location = New System.Drawing.Point(103, 183)
        Me.nombreTerceroTxt.Name = "nombreTerceroTxt"
        Me.nombreTerceroTxt.Size = New System.Drawing.Size(268, 20)
        Me.nombreTerceroTxt.TabIndex = 58
        Me.nombreTerceroTxt.Visible = False
        '
        'nombreTerceroLbl
        '
        Me.nombreTerceroLbl.AutoSize = True
        Me.nombreTerceroLbl.Location = New System.Drawing.Point(36, 183)
        Me.nombreTerceroLbl.Name = "nombreTerceroLbl"
        Me.nombreTerceroLbl.Size = New System.Drawing.Size(61, 13)
        Me.nombreTerceroLbl.TabIndex = 57
        Me.nombreTerceroLbl.Text = "NOMBRES"
        Me.nombreTerceroLbl.Visible = False
        '
        'poderRadio
        '
        Me.poderRadio.AutoSize = True
        Me.poderRadio.Location = New System.Drawing.Point(39, 160)
        Me.poderRadio.Name = "poderRadio"
        Me.poderRadio.Size = New System.Drawing.Size(156, 17)
        Me.poderRadio.TabIndex = 56
        Me.poderRadio.TabStop = True
        Me.poderRadio.Text = "Pago a Terceros con Poder"
        Me.poderRadio.UseVisualStyleBackColor = True
        '
        'claveText
        '
        Me.claveText.Location = New System.Drawing.Point(101, 131)
        Me.claveText.Name = "claveText"
        Me.claveText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.claveText.Size = New System.Drawing.Size(100, 20)
        Me.claveText.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "CLAVE"
        '
        'valorPagarLbl
        '
        Me.valorPagarLbl.AutoSize = True
        Me.valorPagarLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorPagarLbl.Location = New System.Drawing.Point(148, 89)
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
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "VALOR A PAGAR"
        '
        'apellidosText
        '
        Me.apellidosText.Enabled = False
        Me.apellidosText.Location = New System.Drawing.Point(101, 65)
        Me.apellidosText.Name = "apellidosText"
        Me.apellidosText.Size = New System.Drawing.Size(270, 20)
        Me.apellidosText.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "APELLIDOS"
        '
        'nombresText
        '
        Me.nombresText.Enabled = False
        Me.nombresText.Location = New System.Drawing.Point(103, 25)
        Me.nombresText.Name = "nombresText"
        Me.nombresText.Size = New System.Drawing.Size(268, 20)
        Me.nombresText.TabIndex = 51
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "NOMBRES"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(329, 392)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 91)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Recuerde la huella debe ser legible y completa"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'subsidios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 597)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.okPagar)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cedulaTxt)
        Me.Controls.Add(Me.Picture)
        Me.Controls.Add(Me.FormSkin1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "subsidios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Subsidios Fondo Aurora"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormSkin1 As Skinner.FormSkin
    Private WithEvents Picture As System.Windows.Forms.PictureBox
    Friend WithEvents cedulaTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents okPagar As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents claveText As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents valorPagarLbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents apellidosText As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nombresText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents poderRadio As System.Windows.Forms.RadioButton
    Friend WithEvents cedulaTerceroTxt As System.Windows.Forms.TextBox
    Friend WithEvents cedulaTerceroLbl As System.Windows.Forms.Label
    Friend WithEvents nombreTerceroTxt As System.Windows.Forms.TextBox
    Friend WithEvents nombreTerceroLbl As System.Windows.Forms.Label
End Class
