<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Factura2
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.valorText = New System.Windows.Forms.TextBox()
        Me.ref2Text = New System.Windows.Forms.TextBox()
        Me.ref1Text = New System.Windows.Forms.TextBox()
        Me.iacText = New System.Windows.Forms.TextBox()
        Me.FormSkin1 = New Skinner.FormSkin()
        Me.iacText2 = New System.Windows.Forms.TextBox()
        Me.ref1Text2 = New System.Windows.Forms.TextBox()
        Me.ref2Text2 = New System.Windows.Forms.TextBox()
        Me.valorText2 = New System.Windows.Forms.TextBox()
        Me.claveText = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.okPagar = New System.Windows.Forms.Button()
        Me.convenioLabel = New System.Windows.Forms.Label()
        Me.celularText2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.celularText = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.fechaTxt = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(61, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "Valor"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(61, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Referencia 2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(61, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Referencia 1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(61, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Convenio"
        '
        'valorText
        '
        Me.valorText.AcceptsTab = True
        Me.valorText.Location = New System.Drawing.Point(158, 148)
        Me.valorText.MaxLength = 20
        Me.valorText.Name = "valorText"
        Me.valorText.ShortcutsEnabled = False
        Me.valorText.Size = New System.Drawing.Size(128, 20)
        Me.valorText.TabIndex = 7
        '
        'ref2Text
        '
        Me.ref2Text.AcceptsTab = True
        Me.ref2Text.Location = New System.Drawing.Point(158, 122)
        Me.ref2Text.MaxLength = 20
        Me.ref2Text.Name = "ref2Text"
        Me.ref2Text.ShortcutsEnabled = False
        Me.ref2Text.Size = New System.Drawing.Size(128, 20)
        Me.ref2Text.TabIndex = 5
        '
        'ref1Text
        '
        Me.ref1Text.Location = New System.Drawing.Point(158, 96)
        Me.ref1Text.MaxLength = 20
        Me.ref1Text.Name = "ref1Text"
        Me.ref1Text.ShortcutsEnabled = False
        Me.ref1Text.Size = New System.Drawing.Size(128, 20)
        Me.ref1Text.TabIndex = 3
        '
        'iacText
        '
        Me.iacText.AcceptsTab = True
        Me.iacText.Location = New System.Drawing.Point(158, 70)
        Me.iacText.MaxLength = 13
        Me.iacText.Name = "iacText"
        Me.iacText.ShortcutsEnabled = False
        Me.iacText.Size = New System.Drawing.Size(128, 20)
        Me.iacText.TabIndex = 1
        '
        'FormSkin1
        '
        Me.FormSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.FormSkin1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormSkin1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.FormSkin1.Location = New System.Drawing.Point(0, 0)
        Me.FormSkin1.Name = "FormSkin1"
        Me.FormSkin1.Size = New System.Drawing.Size(556, 368)
        Me.FormSkin1.TabIndex = 78
        '
        'iacText2
        '
        Me.iacText2.AcceptsTab = True
        Me.iacText2.Location = New System.Drawing.Point(305, 70)
        Me.iacText2.MaxLength = 13
        Me.iacText2.Name = "iacText2"
        Me.iacText2.ShortcutsEnabled = False
        Me.iacText2.Size = New System.Drawing.Size(128, 20)
        Me.iacText2.TabIndex = 2
        '
        'ref1Text2
        '
        Me.ref1Text2.Location = New System.Drawing.Point(305, 96)
        Me.ref1Text2.MaxLength = 20
        Me.ref1Text2.Name = "ref1Text2"
        Me.ref1Text2.ShortcutsEnabled = False
        Me.ref1Text2.Size = New System.Drawing.Size(128, 20)
        Me.ref1Text2.TabIndex = 4
        '
        'ref2Text2
        '
        Me.ref2Text2.AcceptsTab = True
        Me.ref2Text2.Location = New System.Drawing.Point(305, 122)
        Me.ref2Text2.MaxLength = 20
        Me.ref2Text2.Name = "ref2Text2"
        Me.ref2Text2.ShortcutsEnabled = False
        Me.ref2Text2.Size = New System.Drawing.Size(128, 20)
        Me.ref2Text2.TabIndex = 6
        '
        'valorText2
        '
        Me.valorText2.AcceptsTab = True
        Me.valorText2.Location = New System.Drawing.Point(305, 148)
        Me.valorText2.MaxLength = 20
        Me.valorText2.Name = "valorText2"
        Me.valorText2.ShortcutsEnabled = False
        Me.valorText2.Size = New System.Drawing.Size(128, 20)
        Me.valorText2.TabIndex = 8
        '
        'claveText
        '
        Me.claveText.BackColor = System.Drawing.Color.Khaki
        Me.claveText.Location = New System.Drawing.Point(224, 266)
        Me.claveText.MaxLength = 10
        Me.claveText.Name = "claveText"
        Me.claveText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.claveText.ShortcutsEnabled = False
        Me.claveText.Size = New System.Drawing.Size(128, 20)
        Me.claveText.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(127, 269)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "Clave Comercio"
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(283, 292)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 27)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "ANULAR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'okPagar
        '
        Me.okPagar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okPagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okPagar.Location = New System.Drawing.Point(186, 292)
        Me.okPagar.Name = "okPagar"
        Me.okPagar.Size = New System.Drawing.Size(89, 27)
        Me.okPagar.TabIndex = 10
        Me.okPagar.Text = "CONFIRMAR"
        Me.okPagar.UseVisualStyleBackColor = True
        '
        'convenioLabel
        '
        Me.convenioLabel.AutoSize = True
        Me.convenioLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.convenioLabel.Location = New System.Drawing.Point(64, 233)
        Me.convenioLabel.Name = "convenioLabel"
        Me.convenioLabel.Size = New System.Drawing.Size(0, 26)
        Me.convenioLabel.TabIndex = 91
        '
        'celularText2
        '
        Me.celularText2.AcceptsTab = True
        Me.celularText2.Location = New System.Drawing.Point(305, 174)
        Me.celularText2.MaxLength = 20
        Me.celularText2.Name = "celularText2"
        Me.celularText2.ShortcutsEnabled = False
        Me.celularText2.Size = New System.Drawing.Size(128, 20)
        Me.celularText2.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(61, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Celular"
        '
        'celularText
        '
        Me.celularText.AcceptsTab = True
        Me.celularText.Location = New System.Drawing.Point(158, 174)
        Me.celularText.MaxLength = 20
        Me.celularText.Name = "celularText"
        Me.celularText.ShortcutsEnabled = False
        Me.celularText.Size = New System.Drawing.Size(128, 20)
        Me.celularText.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(61, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "Fecha"
        '
        'fechaTxt
        '
        Me.fechaTxt.AcceptsTab = True
        Me.fechaTxt.Location = New System.Drawing.Point(158, 200)
        Me.fechaTxt.MaxLength = 20
        Me.fechaTxt.Name = "fechaTxt"
        Me.fechaTxt.ReadOnly = True
        Me.fechaTxt.ShortcutsEnabled = False
        Me.fechaTxt.Size = New System.Drawing.Size(128, 20)
        Me.fechaTxt.TabIndex = 95
        '
        'Factura2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 368)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.fechaTxt)
        Me.Controls.Add(Me.celularText2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.celularText)
        Me.Controls.Add(Me.convenioLabel)
        Me.Controls.Add(Me.claveText)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.okPagar)
        Me.Controls.Add(Me.valorText2)
        Me.Controls.Add(Me.ref2Text2)
        Me.Controls.Add(Me.ref1Text2)
        Me.Controls.Add(Me.iacText2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.valorText)
        Me.Controls.Add(Me.ref2Text)
        Me.Controls.Add(Me.ref1Text)
        Me.Controls.Add(Me.iacText)
        Me.Controls.Add(Me.FormSkin1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Factura2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Factura Manual"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents valorText As System.Windows.Forms.TextBox
    Friend WithEvents ref2Text As System.Windows.Forms.TextBox
    Friend WithEvents ref1Text As System.Windows.Forms.TextBox
    Friend WithEvents iacText As System.Windows.Forms.TextBox
    Friend WithEvents FormSkin1 As Skinner.FormSkin
    Friend WithEvents iacText2 As System.Windows.Forms.TextBox
    Friend WithEvents ref1Text2 As System.Windows.Forms.TextBox
    Friend WithEvents ref2Text2 As System.Windows.Forms.TextBox
    Friend WithEvents valorText2 As System.Windows.Forms.TextBox
    Friend WithEvents claveText As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents okPagar As System.Windows.Forms.Button
    Friend WithEvents convenioLabel As System.Windows.Forms.Label
    Friend WithEvents celularText2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents celularText As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents fechaTxt As System.Windows.Forms.TextBox
End Class
