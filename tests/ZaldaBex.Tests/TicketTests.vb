Imports ZaldaBex
Imports ZaldaBex.My

<Collection("Forms")>
Public Class TicketTests
    Public Sub New()
        TestEnvironment.Reset()
    End Sub

    Private Shared Function Ticket(encabezado As String, id As String, cuerpo As String) As Tiquete
        Return New Tiquete With {.Encabezado = encabezado, .Id = id, .Cuerpo = cuerpo}
    End Function

    <Fact>
    Public Sub VisorTiquetesShowsTheTicketAndANewTicketWhileItIsOpen()
        ' RecargaInforme is the viewer's own report, set in its designer.
        Dim visor = MyProject.Forms.VisorTiquetes
        visor.TiqueteBindingSource.DataSource = Ticket("CELLVOZ", "100001", "PIN:   1234")
        visor.Show()

        Dim lines = visor.ReportViewer1.Text.Split({Environment.NewLine}, StringSplitOptions.None)
        Assert.Equal({"CELLVOZ", "100001", "PIN:   1234"}, lines.Take(3))

        visor.TiqueteBindingSource.DataSource = Ticket("PIN AVANZAR", "100002", "PIN:   9876")
        visor.Show()
        Assert.StartsWith("PIN AVANZAR" & Environment.NewLine & "100002", visor.ReportViewer1.Text)
    End Sub

    <Fact>
    Public Sub VisorTiqueteDispersionShowsTheDispersion()
        ' ReporteAceptacion is the viewer's own report, set in its designer.
        Dim visor = MyProject.Forms.VisorTiqueteDispersion
        visor.TiqueteDispersionBindingSource.DataSource = New TiqueteDispersion With {.Fecha = "15/12/2026", .IdTransaccion = "100003", .Destino = "TIENDA", .CentroAcopio = "CENTRO NORTE", .Valor = "50000"}
        visor.Show()

        Assert.Equal("15/12/2026|100003|TIENDA|CENTRO NORTE|50000", visor.ReportViewer1.Text.Replace(Environment.NewLine, "|"))
    End Sub

    <Fact>
    Public Sub AReportThatDoesNotExistShowsAnErrorInTheViewer()
        Dim visor = MyProject.Forms.VisorTiquetes
        visor.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.NoExiste.rdlc"
        visor.TiqueteBindingSource.DataSource = Ticket("X", "1", "Y")
        visor.Show()

        Assert.StartsWith("An error occurred during local report processing.", visor.ReportViewer1.Text)
        Assert.Contains("ZaldaBex.NoExiste.rdlc", visor.ReportViewer1.Text)
    End Sub
End Class
