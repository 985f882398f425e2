<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuZenrolix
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuZenrolix))
        Me.btnPagoTienda = New System.Windows.Forms.Button()
        Me.btnPagoDaviplata = New System.Windows.Forms.Button()
        Me.btnAbonoDaviplata = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPagoTienda
        '
        Me.btnPagoTienda.BackColor = System.Drawing.Color.Transparent
        Me.btnPagoTienda.BackgroundImage = My.Resources.Resources.Icono_de_pago_por_tienda
        Me.btnPagoTienda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagoTienda.Enabled = False
        Me.btnPagoTienda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagoTienda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagoTienda.Location = New System.Drawing.Point(30, 60)
        Me.btnPagoTienda.Name = "btnPagoTienda"
        Me.btnPagoTienda.Size = New System.Drawing.Size(135, 130)
        Me.btnPagoTienda.TabIndex = 0
        Me.btnPagoTienda.Text = "Pago por tienda"
        Me.btnPagoTienda.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPagoTienda.UseVisualStyleBackColor = False
        '
        'btnPagoDaviplata
        '
        Me.btnPagoDaviplata.BackColor = System.Drawing.Color.Transparent
        Me.btnPagoDaviplata.BackgroundImage = My.Resources.Resources.n_Pago_por_daviplata
        Me.btnPagoDaviplata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagoDaviplata.Enabled = False
        Me.btnPagoDaviplata.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagoDaviplata.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagoDaviplata.Location = New System.Drawing.Point(180, 60)
        Me.btnPagoDaviplata.Name = "btnPagoDaviplata"
        Me.btnPagoDaviplata.Size = New System.Drawing.Size(135, 130)
        Me.btnPagoDaviplata.TabIndex = 1
        Me.btnPagoDaviplata.Text = "Pago por Daviplata"
        Me.btnPagoDaviplata.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPagoDaviplata.UseVisualStyleBackColor = False
        '
        'btnAbonoDaviplata
        '
        Me.btnAbonoDaviplata.BackColor = System.Drawing.Color.Transparent
        Me.btnAbonoDaviplata.BackgroundImage = My.Resources.Resources.ico_abono_efectivo_daviplata
        Me.btnAbonoDaviplata.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAbonoDaviplata.Enabled = False
        Me.btnAbonoDaviplata.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAbonoDaviplata.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbonoDaviplata.Location = New System.Drawing.Point(330, 60)
        Me.btnAbonoDaviplata.Name = "btnAbonoDaviplata"
        Me.btnAbonoDaviplata.Size = New System.Drawing.Size(135, 130)
        Me.btnAbonoDaviplata.TabIndex = 2
        Me.btnAbonoDaviplata.Text = "Abono Daviplata"
        Me.btnAbonoDaviplata.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAbonoDaviplata.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(0, 217)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(480, 31)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(0, 2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(480, 31)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'MenuZenrolix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 249)
        Me.Controls.Add(Me.btnPagoTienda)
        Me.Controls.Add(Me.btnPagoDaviplata)
        Me.Controls.Add(Me.btnAbonoDaviplata)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MenuZenrolix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zenrolix"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPagoTienda As System.Windows.Forms.Button
    Friend WithEvents btnPagoDaviplata As System.Windows.Forms.Button
    Friend WithEvents btnAbonoDaviplata As System.Windows.Forms.Button

End Class
