<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuEfectivo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuEfectivo))
        Me.btnRegistroEfectivo = New System.Windows.Forms.Button()
        Me.btnAceptacion = New System.Windows.Forms.Button()
        Me.btnDevolucion = New System.Windows.Forms.Button()
        Me.btnDispersiones = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRegistroEfectivo
        '
        Me.btnRegistroEfectivo.BackColor = System.Drawing.Color.Transparent
        Me.btnRegistroEfectivo.BackgroundImage = My.Resources.Resources.icono_efectivo
        Me.btnRegistroEfectivo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRegistroEfectivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegistroEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistroEfectivo.Location = New System.Drawing.Point(30, 60)
        Me.btnRegistroEfectivo.Name = "btnRegistroEfectivo"
        Me.btnRegistroEfectivo.Size = New System.Drawing.Size(135, 130)
        Me.btnRegistroEfectivo.TabIndex = 0
        Me.btnRegistroEfectivo.Text = "Registro de efectivo"
        Me.btnRegistroEfectivo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRegistroEfectivo.UseVisualStyleBackColor = False
        '
        'btnAceptacion
        '
        Me.btnAceptacion.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptacion.BackgroundImage = My.Resources.Resources.dineroafiliados
        Me.btnAceptacion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAceptacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptacion.Location = New System.Drawing.Point(180, 60)
        Me.btnAceptacion.Name = "btnAceptacion"
        Me.btnAceptacion.Size = New System.Drawing.Size(135, 130)
        Me.btnAceptacion.TabIndex = 1
        Me.btnAceptacion.Text = "Aceptación de dinero"
        Me.btnAceptacion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAceptacion.UseVisualStyleBackColor = False
        '
        'btnDevolucion
        '
        Me.btnDevolucion.BackColor = System.Drawing.Color.Transparent
        Me.btnDevolucion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDevolucion.Location = New System.Drawing.Point(330, 60)
        Me.btnDevolucion.Name = "btnDevolucion"
        Me.btnDevolucion.Size = New System.Drawing.Size(135, 130)
        Me.btnDevolucion.TabIndex = 2
        Me.btnDevolucion.Text = "Devolución de efectivo"
        Me.btnDevolucion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDevolucion.UseVisualStyleBackColor = False
        '
        'btnDispersiones
        '
        Me.btnDispersiones.BackColor = System.Drawing.Color.Transparent
        Me.btnDispersiones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDispersiones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDispersiones.Location = New System.Drawing.Point(480, 60)
        Me.btnDispersiones.Name = "btnDispersiones"
        Me.btnDispersiones.Size = New System.Drawing.Size(135, 130)
        Me.btnDispersiones.TabIndex = 3
        Me.btnDispersiones.Text = "Dispersiones pendientes"
        Me.btnDispersiones.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDispersiones.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(0, 217)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(630, 31)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(0, 2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(630, 31)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'MenuEfectivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(630, 249)
        Me.Controls.Add(Me.btnRegistroEfectivo)
        Me.Controls.Add(Me.btnAceptacion)
        Me.Controls.Add(Me.btnDevolucion)
        Me.Controls.Add(Me.btnDispersiones)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MenuEfectivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Efectivo"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRegistroEfectivo As System.Windows.Forms.Button
    Friend WithEvents btnAceptacion As System.Windows.Forms.Button
    Friend WithEvents btnDevolucion As System.Windows.Forms.Button
    Friend WithEvents btnDispersiones As System.Windows.Forms.Button

End Class
