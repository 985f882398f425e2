Imports ZaldaBex.My

<Collection("Forms")>
Public Class ReportTests
    Inherits SwitchTest

    ''' <summary>
    ''' Selects the report whose description matches exactly, and Single throws if none or several
    ''' do. It then runs the query and returns the message boxes it shows.
    ''' </summary>
    Private Shared Function Choose(consultas As ZaldaBex.ConsultasForm, reporte As String) As List(Of String)
        consultas.reporteComboBox.SelectedItem = consultas.reporteComboBox.Items.Cast(Of ZaldaBex.ItemCombo).Single(Function(i) i.Descripcion = reporte)
        Return MessageBoxes.Answer(Sub() consultas.btnConsultar.PerformClick())
    End Function

    <Fact>
    Public Sub ATopUpShowsUpInItsReport()
        Program.LogIn(sw)
        MyProject.Forms.Principal.recargaBtn.PerformClick()
        Dim recarga = MyProject.Forms.Recarga
        ' Index 2 is TIGO in the operator list CLARO, MOVISTAR, TIGO.
        recarga.operadorComboBox.SelectedIndex = 2
        recarga.numeroTextBox.Text = "3001234567"
        recarga.valorTextBox.Text = "15000"
        recarga.claveTextBox.Text = Program.Clave
        MessageBoxes.Answer(Sub() recarga.Button1.PerformClick())

        MyProject.Forms.Principal.Button8.PerformClick()
        Dim consultas = MyProject.Forms.ConsultasForm
        ' Terminal 1001 is offered all six reports, in this order.
        Assert.Equal({"Pines", "Lotería", "Recargas", "Recaudo de facturas", "Abonos Daviplata", "Pagos de giros"}, consultas.reporteComboBox.Items.Cast(Of ZaldaBex.ItemCombo).Select(Function(i) i.Descripcion))
        consultas.reporteComboBox.SelectedItem = consultas.reporteComboBox.Items.Cast(Of ZaldaBex.ItemCombo).Single(Function(i) i.Descripcion = "Recargas")
        consultas.numeroTextBox.Text = "3001234567"
        ' No message means the query found rows to show.
        Assert.Empty(MessageBoxes.Answer(Sub() consultas.btnConsultar.PerformClick()))

        ' Each grid row is bound to a Reporte, so its fields are read from the DataBoundItem.
        Dim fila = DirectCast(consultas.DataGridView1.Rows(0).DataBoundItem, ZaldaBex.Reporte)
        Assert.Equal(1, consultas.DataGridView1.Rows.Count)
        Assert.Equal(sw.State.Transactions.Single().Id, fila.idTransaccion)
        Assert.Equal("TIGO", fila.operador)
        Assert.Equal("15000", fila.valor)
        Assert.Equal("3001234567", fila.numero)
    End Sub

    <Fact>
    Public Sub OnlyTheTerminalsReportsAreOfferedAndAnEmptyOneSaysSo()
        sw.State.Terminal("1002").DebeCambiarClave = False
        Program.LogIn(sw, "1002", "654321")
        MyProject.Forms.Principal.Button8.PerformClick()
        Dim consultas = MyProject.Forms.ConsultasForm

        ' Terminal 1002 only gets the reports of its two products.
        Assert.Equal({"Pines", "Lotería"}, consultas.reporteComboBox.Items.Cast(Of ZaldaBex.ItemCombo).Select(Function(i) i.Descripcion))
        ' An empty report names itself in the message and leaves the grid with no rows.
        Assert.Equal({"No hay transacciones para el reporte Lotería"}, Choose(consultas, "Lotería"))
        Assert.Equal(0, consultas.DataGridView1.Rows.Count)
    End Sub
End Class
