Imports Microsoft.Reporting

Public Class VisorTiquetes

    Private Sub VisorTiquetes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Renders RecargaInforme.rdlc; the viewer stays blank until this call.
        Me.ReportViewer1.RefreshReport()

    End Sub

End Class
