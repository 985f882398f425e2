Imports Microsoft.Reporting

Public Class VisorTiquetes

    ''' <summary>
    ''' Callers set the report and its data on the default instance and then call Show, also while
    ''' the viewer is already open, so Show renders the ticket again.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub VisorTiquetes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Renders RecargaInforme.rdlc; the viewer stays blank until this call.
        Me.ReportViewer1.RefreshReport()

    End Sub

End Class
