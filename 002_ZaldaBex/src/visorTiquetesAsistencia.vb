' Refreshes ReportViewer2 when the form loads, so its report renders on first display.
Imports Microsoft.Reporting


Public Class visorTiquetesAsistencia

    Private Sub VisorTiquetes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.ReportViewer2.RefreshReport()

    End Sub

End Class
