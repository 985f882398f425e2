Public Class VisorTiqueteDispersion

    ''' <summary>
    ''' Callers set the report and its data on the default instance and then call Show, also while
    ''' the viewer is already open, so Show renders the ticket again.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub VisorTiqueteDispersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Renders ReporteAceptacion.rdlc from DataSet1; without this the viewer stays blank.
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub ReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportViewer1.Load

    End Sub
End Class
