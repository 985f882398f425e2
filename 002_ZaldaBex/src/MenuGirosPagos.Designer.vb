<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuGirosPagos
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
        Me.btnGiros = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnPagoSubsidios = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGiros
        '
        Me.btnGiros.BackColor = System.Drawing.Color.Transparent
        Me.btnGiros.BackgroundImage = My.Resources.Resources.Iconos__GIROS1
        Me.btnGiros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGiros.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGiros.ForeColor = System.Drawing.Color.Transparent
        Me.btnGiros.Location = New System.Drawing.Point(282, 78)
        Me.btnGiros.Name = "btnGiros"
        Me.btnGiros.Size = New System.Drawing.Size(135, 130)
        Me.btnGiros.TabIndex = 87
        Me.btnGiros.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(0, 267)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(519, 31)
        Me.PictureBox1.TabIndex = 86
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(0, 2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(519, 31)
        Me.PictureBox3.TabIndex = 85
        Me.PictureBox3.TabStop = False
        '
        'btnPagoSubsidios
        '
        Me.btnPagoSubsidios.BackColor = System.Drawing.Color.Transparent
        Me.btnPagoSubsidios.BackgroundImage = My.Resources.Resources.Iconos__PAGO_SUBSIDIOS1
        Me.btnPagoSubsidios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagoSubsidios.FlatAppearance.BorderSize = 0
        Me.btnPagoSubsidios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagoSubsidios.Location = New System.Drawing.Point(102, 78)
        Me.btnPagoSubsidios.Name = "btnPagoSubsidios"
        Me.btnPagoSubsidios.Size = New System.Drawing.Size(135, 130)
        Me.btnPagoSubsidios.TabIndex = 84
        Me.btnPagoSubsidios.UseVisualStyleBackColor = False
        '
        'MenuGirosPagos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(519, 299)
        Me.Controls.Add(Me.btnGiros)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.btnPagoSubsidios)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MenuGirosPagos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MenuGirosPagos"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPagoSubsidios As System.Windows.Forms.Button
    Friend WithEvents btnGiros As System.Windows.Forms.Button

End Class
