Imports Microsoft.Reporting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorTiquetes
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource5 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisorTiquetes))
        Me.responseRecargaDTOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.TiqueteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TiqueteDispersionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.responseRecargaDTOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TiqueteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TiqueteDispersionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'responseRecargaDTOBindingSource
        '
        Me.responseRecargaDTOBindingSource.DataMember = "responseRecargaDTO"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.AutoScroll = True
        Me.ReportViewer1.AutoSize = True
        ReportDataSource4.Name = "ZaldaBex_ObdaRixService_responseRecargaDTO"
        ReportDataSource4.Value = Me.responseRecargaDTOBindingSource
        ReportDataSource5.Name = "ZaldaBex_Tiquete"
        ReportDataSource5.Value = Me.TiqueteBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource4)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource5)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecargaInforme.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(17, 12)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowBackButton = False
        Me.ReportViewer1.ShowContextMenu = False
        Me.ReportViewer1.ShowCredentialPrompts = False
        Me.ReportViewer1.ShowDocumentMapButton = False
        Me.ReportViewer1.ShowFindControls = False
        Me.ReportViewer1.ShowPageNavigationControls = False
        Me.ReportViewer1.ShowParameterPrompts = False
        Me.ReportViewer1.ShowPromptAreaButton = False
        Me.ReportViewer1.ShowRefreshButton = False
        Me.ReportViewer1.ShowStopButton = False
        Me.ReportViewer1.Size = New System.Drawing.Size(251, 460)
        Me.ReportViewer1.TabIndex = 0
        '
        'TiqueteBindingSource
        '
        Me.TiqueteBindingSource.DataSource = GetType(ZaldaBex.Tiquete)
        '
        'TiqueteDispersionBindingSource
        '
        Me.TiqueteDispersionBindingSource.DataSource = GetType(ZaldaBex.TiqueteDispersion)
        '
        'VisorTiquetes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(280, 492)
        Me.Controls.Add(Me.ReportViewer1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VisorTiquetes"
        Me.Text = "VisorTiquetes"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        CType(Me.responseRecargaDTOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TiqueteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TiqueteDispersionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TiqueteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents responseRecargaDTOBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TiqueteDispersionBindingSource As System.Windows.Forms.BindingSource
End Class
