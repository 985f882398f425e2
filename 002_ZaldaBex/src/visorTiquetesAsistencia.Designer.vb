<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class visorTiquetesAsistencia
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
        Dim ReportDataSource7 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource8 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(visorTiquetesAsistencia))
        Me.responseRecargaDTOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TiqueteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer2 = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.responseRecargaDTOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TiqueteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'responseRecargaDTOBindingSource
        '
        Me.responseRecargaDTOBindingSource.DataMember = "responseRecargaDTO"
        '
        'TiqueteBindingSource
        '
        Me.TiqueteBindingSource.DataMember = "Tiquete"
        '
        'ReportViewer2
        '
        Me.ReportViewer2.AutoScroll = True
        ReportDataSource7.Name = "ZaldaBex_ObdaRixService_responseRecargaDTO"
        ReportDataSource7.Value = Me.responseRecargaDTOBindingSource
        ReportDataSource8.Name = "ZaldaBex_Tiquete"
        ReportDataSource8.Value = Me.TiqueteBindingSource
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource7)
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource8)
        Me.ReportViewer2.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecargaInforme.rdlc"
        Me.ReportViewer2.Location = New System.Drawing.Point(12, 34)
        Me.ReportViewer2.Name = "ReportViewer2"
        Me.ReportViewer2.ShowBackButton = False
        Me.ReportViewer2.ShowContextMenu = False
        Me.ReportViewer2.ShowCredentialPrompts = False
        Me.ReportViewer2.ShowDocumentMapButton = False
        Me.ReportViewer2.ShowFindControls = False
        Me.ReportViewer2.ShowPageNavigationControls = False
        Me.ReportViewer2.ShowParameterPrompts = False
        Me.ReportViewer2.ShowPromptAreaButton = False
        Me.ReportViewer2.ShowRefreshButton = False
        Me.ReportViewer2.ShowStopButton = False
        Me.ReportViewer2.ShowZoomControl = False
        Me.ReportViewer2.Size = New System.Drawing.Size(206, 414)
        Me.ReportViewer2.TabIndex = 1
        '
        'visorTiquetesAsistencia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(231, 482)
        Me.Controls.Add(Me.ReportViewer2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "visorTiquetesAsistencia"
        Me.Text = "Visor Tiquet Asistencia"
        CType(Me.responseRecargaDTOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TiqueteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer2 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents responseRecargaDTOBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TiqueteBindingSource As System.Windows.Forms.BindingSource
End Class
