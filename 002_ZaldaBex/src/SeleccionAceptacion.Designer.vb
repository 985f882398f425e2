<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeleccionAceptacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SeleccionAceptacion))
        Me.rbCentroAcopio = New System.Windows.Forms.RadioButton()
        Me.rbDistribuidor = New System.Windows.Forms.RadioButton()
        Me.btnEnviar = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbCentroAcopio
        '
        Me.rbCentroAcopio.AutoSize = True
        Me.rbCentroAcopio.Checked = True
        Me.rbCentroAcopio.Location = New System.Drawing.Point(81, 60)
        Me.rbCentroAcopio.Name = "rbCentroAcopio"
        Me.rbCentroAcopio.Size = New System.Drawing.Size(106, 17)
        Me.rbCentroAcopio.TabIndex = 81
        Me.rbCentroAcopio.TabStop = True
        Me.rbCentroAcopio.Text = "Centro de acopio"
        Me.rbCentroAcopio.UseVisualStyleBackColor = True
        '
        'rbDistribuidor
        '
        Me.rbDistribuidor.AutoSize = True
        Me.rbDistribuidor.Location = New System.Drawing.Point(81, 98)
        Me.rbDistribuidor.Name = "rbDistribuidor"
        Me.rbDistribuidor.Size = New System.Drawing.Size(77, 17)
        Me.rbDistribuidor.TabIndex = 82
        Me.rbDistribuidor.TabStop = True
        Me.rbDistribuidor.Text = "Distribuidor"
        Me.rbDistribuidor.UseVisualStyleBackColor = True
        '
        'btnEnviar
        '
        Me.btnEnviar.Location = New System.Drawing.Point(234, 120)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.Size = New System.Drawing.Size(75, 23)
        Me.btnEnviar.TabIndex = 83
        Me.btnEnviar.Text = "Enviar"
        Me.btnEnviar.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(0, 149)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(330, 31)
        Me.PictureBox1.TabIndex = 80
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(0, -2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(330, 31)
        Me.PictureBox3.TabIndex = 79
        Me.PictureBox3.TabStop = False
        '
        'SeleccionAceptacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(328, 179)
        Me.Controls.Add(Me.btnEnviar)
        Me.Controls.Add(Me.rbDistribuidor)
        Me.Controls.Add(Me.rbCentroAcopio)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SeleccionAceptacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selección"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rbCentroAcopio As System.Windows.Forms.RadioButton
    Friend WithEvents rbDistribuidor As System.Windows.Forms.RadioButton
    Friend WithEvents btnEnviar As System.Windows.Forms.Button
End Class
