<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
                If mosDisks IsNot Nothing Then
                    mosDisks.Dispose()
                    mosDisks = Nothing
                End If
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.macAddresLbl = New System.Windows.Forms.Label
        Me.BtnZenrolix = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.facturasBtn = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.loteriaBtn = New System.Windows.Forms.Button
        Me.pinesBtn = New System.Windows.Forms.Button
        Me.recargaBtn = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lb_titulo_abono = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'macAddresLbl
        '
        Me.macAddresLbl.AutoSize = True
        Me.macAddresLbl.Location = New System.Drawing.Point(248, 303)
        Me.macAddresLbl.Name = "macAddresLbl"
        Me.macAddresLbl.Size = New System.Drawing.Size(0, 13)
        Me.macAddresLbl.TabIndex = 76
        '
        'BtnZenrolix
        '
        Me.BtnZenrolix.BackColor = System.Drawing.Color.Transparent
        Me.BtnZenrolix.BackgroundImage = My.Resources.Resources.n_Zenrolix
        Me.BtnZenrolix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnZenrolix.FlatAppearance.BorderSize = 0
        Me.BtnZenrolix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnZenrolix.Location = New System.Drawing.Point(32, 31)
        Me.BtnZenrolix.Name = "BtnZenrolix"
        Me.BtnZenrolix.Size = New System.Drawing.Size(135, 142)
        Me.BtnZenrolix.TabIndex = 79
        Me.BtnZenrolix.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.BackgroundImage = My.Resources.Resources.n_Efectivo
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Location = New System.Drawing.Point(316, 179)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(135, 130)
        Me.Button13.TabIndex = 74
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.UseVisualStyleBackColor = False
        '
        'facturasBtn
        '
        Me.facturasBtn.BackColor = System.Drawing.Color.Transparent
        Me.facturasBtn.BackgroundImage = My.Resources.Resources.n_Facturas
        Me.facturasBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.facturasBtn.Enabled = False
        Me.facturasBtn.FlatAppearance.BorderSize = 0
        Me.facturasBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.facturasBtn.Location = New System.Drawing.Point(175, 31)
        Me.facturasBtn.Name = "facturasBtn"
        Me.facturasBtn.Size = New System.Drawing.Size(135, 142)
        Me.facturasBtn.TabIndex = 10
        Me.facturasBtn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.facturasBtn.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.BackgroundImage = My.Resources.Resources.n_salir
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(457, 319)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(133, 130)
        Me.Button10.TabIndex = 12
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.BackgroundImage = My.Resources.Resources.n_Cambiar_clave
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(316, 319)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(135, 130)
        Me.Button9.TabIndex = 11
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.BackgroundImage = My.Resources.Resources.n_Reportes
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(32, 319)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(135, 130)
        Me.Button8.TabIndex = 8
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.BackgroundImage = My.Resources.Resources.n_Saldo_universal
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(171, 319)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(135, 130)
        Me.Button6.TabIndex = 6
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = False
        '
        'loteriaBtn
        '
        Me.loteriaBtn.BackColor = System.Drawing.Color.Transparent
        Me.loteriaBtn.BackgroundImage = My.Resources.Resources.n_Juegos_de_azar
        Me.loteriaBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.loteriaBtn.Enabled = False
        Me.loteriaBtn.FlatAppearance.BorderSize = 0
        Me.loteriaBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loteriaBtn.Location = New System.Drawing.Point(32, 179)
        Me.loteriaBtn.Name = "loteriaBtn"
        Me.loteriaBtn.Size = New System.Drawing.Size(135, 130)
        Me.loteriaBtn.TabIndex = 3
        Me.loteriaBtn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loteriaBtn.UseVisualStyleBackColor = False
        '
        'pinesBtn
        '
        Me.pinesBtn.BackColor = System.Drawing.Color.Transparent
        Me.pinesBtn.BackgroundImage = My.Resources.Resources.n_Pines
        Me.pinesBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pinesBtn.Enabled = False
        Me.pinesBtn.FlatAppearance.BorderSize = 0
        Me.pinesBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pinesBtn.Location = New System.Drawing.Point(173, 179)
        Me.pinesBtn.Name = "pinesBtn"
        Me.pinesBtn.Size = New System.Drawing.Size(133, 130)
        Me.pinesBtn.TabIndex = 2
        Me.pinesBtn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.pinesBtn.UseVisualStyleBackColor = False
        '
        'recargaBtn
        '
        Me.recargaBtn.BackColor = System.Drawing.Color.Transparent
        Me.recargaBtn.BackgroundImage = My.Resources.Resources.n_Recargas
        Me.recargaBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.recargaBtn.Enabled = False
        Me.recargaBtn.FlatAppearance.BorderSize = 0
        Me.recargaBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recargaBtn.Location = New System.Drawing.Point(316, 31)
        Me.recargaBtn.Name = "recargaBtn"
        Me.recargaBtn.Size = New System.Drawing.Size(135, 142)
        Me.recargaBtn.TabIndex = 1
        Me.recargaBtn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.recargaBtn.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.LogoVertical_sin_fondo
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(643, 85)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(363, 224)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImage = My.Resources.Resources.Abono
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(457, 179)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 130)
        Me.Button1.TabIndex = 80
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(909, 433)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 29)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Winpos"
        '
        'lb_titulo_abono
        '
        Me.lb_titulo_abono.AutoSize = True
        Me.lb_titulo_abono.BackColor = System.Drawing.Color.Transparent
        Me.lb_titulo_abono.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_titulo_abono.ForeColor = System.Drawing.Color.Red
        Me.lb_titulo_abono.Location = New System.Drawing.Point(28, 488)
        Me.lb_titulo_abono.Name = "lb_titulo_abono"
        Me.lb_titulo_abono.Size = New System.Drawing.Size(303, 20)
        Me.lb_titulo_abono.TabIndex = 82
        Me.lb_titulo_abono.Text = "Por favor no olvide registrar su pago."
        '
        'Timer1
        '
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImage = My.Resources.Resources.n_consultas
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(457, 31)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(135, 142)
        Me.Button2.TabIndex = 83
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fondo_amarillo_winpos1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1034, 527)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lb_titulo_abono)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BtnZenrolix)
        Me.Controls.Add(Me.macAddresLbl)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.facturasBtn)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.loteriaBtn)
        Me.Controls.Add(Me.pinesBtn)
        Me.Controls.Add(Me.recargaBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ObdaRix"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents loteriaBtn As System.Windows.Forms.Button
    Friend WithEvents pinesBtn As System.Windows.Forms.Button
    Friend WithEvents recargaBtn As System.Windows.Forms.Button
    Friend WithEvents facturasBtn As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents macAddresLbl As System.Windows.Forms.Label
    Friend WithEvents BtnZenrolix As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb_titulo_abono As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button

End Class
