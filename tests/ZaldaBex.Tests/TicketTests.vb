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
        ' The data source is a single Tiquete, and showing the viewer renders it into
        ' ReportViewer1.Text, one field per line.
        visor.TiqueteBindingSource.DataSource = Ticket("CELLVOZ", "100001", "PIN:   1234")
        visor.Show()

        Dim lines = visor.ReportViewer1.Text.Split({Environment.NewLine}, StringSplitOptions.None)
        ' The first three lines are the header, the id and the body, in that order.
        Assert.Equal({"CELLVOZ", "100001", "PIN:   1234"}, lines.Take(3))

        ' Setting a new ticket and calling Show again while the viewer is open replaces what it
        ' shows.
        visor.TiqueteBindingSource.DataSource = Ticket("PIN AVANZAR", "100002", "PIN:   9876")
        visor.Show()
        Assert.StartsWith("PIN AVANZAR" & Environment.NewLine & "100002", visor.ReportViewer1.Text)
    End Sub
End Class
