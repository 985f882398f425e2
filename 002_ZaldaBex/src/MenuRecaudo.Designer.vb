<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuRecaudo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuRecaudo))
        Me.loteriaBtn = New System.Windows.Forms.Button()
        Me.pinesBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'loteriaBtn
        '
        Me.loteriaBtn.BackColor = System.Drawing.Color.Transparent
        Me.loteriaBtn.BackgroundImage = CType(resources.GetObject("loteriaBtn.BackgroundImage"), System.Drawing.Image)
        Me.loteriaBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.loteriaBtn.FlatAppearance.BorderSize = 0
        Me.loteriaBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loteriaBtn.Location = New System.Drawing.Point(28, 79)
        Me.loteriaBtn.Name = "loteriaBtn"
        Me.loteriaBtn.Size = New System.Drawing.Size(135, 130)
        Me.loteriaBtn.TabIndex = 11
        Me.loteriaBtn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loteriaBtn.UseVisualStyleBackColor = False
        '
        'pinesBtn
        '
        Me.pinesBtn.BackColor = System.Drawing.Color.Transparent
        Me.pinesBtn.BackgroundImage = CType(resources.GetObject("pinesBtn.BackgroundImage"), System.Drawing.Image)
        Me.pinesBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pinesBtn.FlatAppearance.BorderSize = 0
        Me.pinesBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pinesBtn.Location = New System.Drawing.Point(194, 79)
        Me.pinesBtn.Name = "pinesBtn"
        Me.pinesBtn.Size = New System.Drawing.Size(135, 130)
        Me.pinesBtn.TabIndex = 10
        Me.pinesBtn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.pinesBtn.UseVisualStyleBackColor = False
        '
        'MenuRecaudo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.fondowinpos_pr1
        Me.ClientSize = New System.Drawing.Size(375, 276)
        Me.Controls.Add(Me.loteriaBtn)
        Me.Controls.Add(Me.pinesBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MenuRecaudo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MenuRecaudo"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents loteriaBtn As System.Windows.Forms.Button
    Friend WithEvents pinesBtn As System.Windows.Forms.Button
End Class
