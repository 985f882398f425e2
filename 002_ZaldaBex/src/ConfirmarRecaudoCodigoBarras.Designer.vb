<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfirmarRecaudoCodigoBarras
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfirmarRecaudoCodigoBarras))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.fechaValorLbl = New System.Windows.Forms.Label
        Me.referencia2ValorLbl = New System.Windows.Forms.Label
        Me.referencia1ValorLbl = New System.Windows.Forms.Label
        Me.convenioValorLbl = New System.Windows.Forms.Label
        Me.valorText = New System.Windows.Forms.TextBox
        Me.celularText = New System.Windows.Forms.TextBox
        Me.valorConfirmarLbl = New System.Windows.Forms.Label
        Me.valorLbl = New System.Windows.Forms.Label
        Me.fechaLbl = New System.Windows.Forms.Label
        Me.referencia2Lbl = New System.Windows.Forms.Label
        Me.referencia1Lbl = New System.Windows.Forms.Label
        Me.convenioLbl = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.claveText = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cancelarBtn = New System.Windows.Forms.Button
        Me.confirmarBtn = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 443)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(706, 31)
        Me.PictureBox1.TabIndex = 85
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.barra_superior_e_inferior_682_x_20
        Me.PictureBox3.Location = New System.Drawing.Point(-2, -1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(777, 31)
        Me.PictureBox3.TabIndex = 84
        Me.PictureBox3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.Controls.Add(Me.fechaValorLbl)
        Me.Panel1.Controls.Add(Me.referencia2ValorLbl)
        Me.Panel1.Controls.Add(Me.referencia1ValorLbl)
        Me.Panel1.Controls.Add(Me.convenioValorLbl)
        Me.Panel1.Controls.Add(Me.valorText)
        Me.Panel1.Controls.Add(Me.celularText)
        Me.Panel1.Controls.Add(Me.valorConfirmarLbl)
        Me.Panel1.Controls.Add(Me.valorLbl)
        Me.Panel1.Controls.Add(Me.fechaLbl)
        Me.Panel1.Controls.Add(Me.referencia2Lbl)
        Me.Panel1.Controls.Add(Me.referencia1Lbl)
        Me.Panel1.Controls.Add(Me.convenioLbl)
        Me.Panel1.Location = New System.Drawing.Point(41, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(579, 240)
        Me.Panel1.TabIndex = 86
        '
        'fechaValorLbl
        '
        Me.fechaValorLbl.AutoSize = True
        Me.fechaValorLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fechaValorLbl.Location = New System.Drawing.Point(210, 123)
        Me.fechaValorLbl.Name = "fechaValorLbl"
        Me.fechaValorLbl.Size = New System.Drawing.Size(43, 17)
        Me.fechaValorLbl.TabIndex = 11
        Me.fechaValorLbl.Text = "fecha"
        Me.fechaValorLbl.Visible = False
        '
        'referencia2ValorLbl
        '
        Me.referencia2ValorLbl.AutoSize = True
        Me.referencia2ValorLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.referencia2ValorLbl.Location = New System.Drawing.Point(210, 90)
        Me.referencia2ValorLbl.Name = "referencia2ValorLbl"
        Me.referencia2ValorLbl.Size = New System.Drawing.Size(80, 17)
        Me.referencia2ValorLbl.TabIndex = 10
        Me.referencia2ValorLbl.Text = "referencia2"
        Me.referencia2ValorLbl.Visible = False
        '
        'referencia1ValorLbl
        '
        Me.referencia1ValorLbl.AutoSize = True
        Me.referencia1ValorLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.referencia1ValorLbl.Location = New System.Drawing.Point(210, 54)
        Me.referencia1ValorLbl.Name = "referencia1ValorLbl"
        Me.referencia1ValorLbl.Size = New System.Drawing.Size(80, 17)
        Me.referencia1ValorLbl.TabIndex = 9
        Me.referencia1ValorLbl.Text = "referencia1"
        Me.referencia1ValorLbl.Visible = False
        '
        'convenioValorLbl
        '
        Me.convenioValorLbl.AutoSize = True
        Me.convenioValorLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.convenioValorLbl.Location = New System.Drawing.Point(210, 20)
        Me.convenioValorLbl.Name = "convenioValorLbl"
        Me.convenioValorLbl.Size = New System.Drawing.Size(75, 17)
        Me.convenioValorLbl.TabIndex = 8
        Me.convenioValorLbl.Text = "Convenio"
        Me.convenioValorLbl.Visible = False
        '
        'valorText
        '
        Me.valorText.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorText.Location = New System.Drawing.Point(213, 154)
        Me.valorText.MaxLength = 10
        Me.valorText.Name = "valorText"
        Me.valorText.Size = New System.Drawing.Size(171, 23)
        Me.valorText.TabIndex = 1
        '
        'celularText
        '
        Me.celularText.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celularText.Location = New System.Drawing.Point(213, 188)
        Me.celularText.MaxLength = 10
        Me.celularText.Name = "celularText"
        Me.celularText.Size = New System.Drawing.Size(171, 23)
        Me.celularText.TabIndex = 2
        '
        'valorConfirmarLbl
        '
        Me.valorConfirmarLbl.AutoSize = True
        Me.valorConfirmarLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorConfirmarLbl.Location = New System.Drawing.Point(20, 194)
        Me.valorConfirmarLbl.Name = "valorConfirmarLbl"
        Me.valorConfirmarLbl.Size = New System.Drawing.Size(118, 17)
        Me.valorConfirmarLbl.TabIndex = 5
        Me.valorConfirmarLbl.Text = "Numero celular"
        '
        'valorLbl
        '
        Me.valorLbl.AutoSize = True
        Me.valorLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valorLbl.Location = New System.Drawing.Point(20, 157)
        Me.valorLbl.Name = "valorLbl"
        Me.valorLbl.Size = New System.Drawing.Size(121, 17)
        Me.valorLbl.TabIndex = 4
        Me.valorLbl.Text = "Confirmar Valor"
        '
        'fechaLbl
        '
        Me.fechaLbl.AutoSize = True
        Me.fechaLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fechaLbl.Location = New System.Drawing.Point(20, 123)
        Me.fechaLbl.Name = "fechaLbl"
        Me.fechaLbl.Size = New System.Drawing.Size(52, 17)
        Me.fechaLbl.TabIndex = 3
        Me.fechaLbl.Text = "Fecha"
        Me.fechaLbl.Visible = False
        '
        'referencia2Lbl
        '
        Me.referencia2Lbl.AutoSize = True
        Me.referencia2Lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.referencia2Lbl.Location = New System.Drawing.Point(20, 90)
        Me.referencia2Lbl.Name = "referencia2Lbl"
        Me.referencia2Lbl.Size = New System.Drawing.Size(101, 17)
        Me.referencia2Lbl.TabIndex = 2
        Me.referencia2Lbl.Text = "Referencia 2"
        Me.referencia2Lbl.Visible = False
        '
        'referencia1Lbl
        '
        Me.referencia1Lbl.AutoSize = True
        Me.referencia1Lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.referencia1Lbl.Location = New System.Drawing.Point(20, 54)
        Me.referencia1Lbl.Name = "referencia1Lbl"
        Me.referencia1Lbl.Size = New System.Drawing.Size(101, 17)
        Me.referencia1Lbl.TabIndex = 1
        Me.referencia1Lbl.Text = "Referencia 1"
        Me.referencia1Lbl.Visible = False
        '
        'convenioLbl
        '
        Me.convenioLbl.AutoSize = True
        Me.convenioLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.convenioLbl.Location = New System.Drawing.Point(20, 20)
        Me.convenioLbl.Name = "convenioLbl"
        Me.convenioLbl.Size = New System.Drawing.Size(75, 17)
        Me.convenioLbl.TabIndex = 0
        Me.convenioLbl.Text = "Convenio"
        Me.convenioLbl.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Panel2.Controls.Add(Me.claveText)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(41, 311)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(579, 47)
        Me.Panel2.TabIndex = 87
        '
        'claveText
        '
        Me.claveText.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.claveText.Location = New System.Drawing.Point(213, 12)
        Me.claveText.MaxLength = 10
        Me.claveText.Name = "claveText"
        Me.claveText.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.claveText.Size = New System.Drawing.Size(171, 23)
        Me.claveText.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 17)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Clave de venta"
        '
        'cancelarBtn
        '
        Me.cancelarBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancelarBtn.Location = New System.Drawing.Point(411, 381)
        Me.cancelarBtn.Name = "cancelarBtn"
        Me.cancelarBtn.Size = New System.Drawing.Size(143, 31)
        Me.cancelarBtn.TabIndex = 98
        Me.cancelarBtn.Text = "ANULAR"
        Me.cancelarBtn.UseVisualStyleBackColor = True
        Me.cancelarBtn.Visible = False
        '
        'confirmarBtn
        '
        Me.confirmarBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confirmarBtn.Location = New System.Drawing.Point(98, 381)
        Me.confirmarBtn.Name = "confirmarBtn"
        Me.confirmarBtn.Size = New System.Drawing.Size(143, 31)
        Me.confirmarBtn.TabIndex = 97
        Me.confirmarBtn.Text = "CONFIRMAR"
        Me.confirmarBtn.UseVisualStyleBackColor = True
        Me.confirmarBtn.Visible = False
        '
        'ConfirmarRecaudoCodigoBarras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 475)
        Me.Controls.Add(Me.cancelarBtn)
        Me.Controls.Add(Me.confirmarBtn)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ConfirmarRecaudoCodigoBarras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ConfirmarRecaudoCodigoBarras"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents fechaValorLbl As System.Windows.Forms.Label
    Friend WithEvents referencia2ValorLbl As System.Windows.Forms.Label
    Friend WithEvents referencia1ValorLbl As System.Windows.Forms.Label
    Friend WithEvents convenioValorLbl As System.Windows.Forms.Label
    Friend WithEvents valorText As System.Windows.Forms.TextBox
    Friend WithEvents celularText As System.Windows.Forms.TextBox
    Friend WithEvents valorConfirmarLbl As System.Windows.Forms.Label
    Friend WithEvents valorLbl As System.Windows.Forms.Label
    Friend WithEvents fechaLbl As System.Windows.Forms.Label
    Friend WithEvents referencia2Lbl As System.Windows.Forms.Label
    Friend WithEvents referencia1Lbl As System.Windows.Forms.Label
    Friend WithEvents convenioLbl As System.Windows.Forms.Label
    Friend WithEvents cancelarBtn As System.Windows.Forms.Button
    Friend WithEvents confirmarBtn As System.Windows.Forms.Button
    Friend WithEvents claveText As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
