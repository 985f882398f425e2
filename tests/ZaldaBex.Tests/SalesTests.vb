Imports ZaldaBex.My

<Collection("Forms")>
Public Class SalesTests
    Inherits SwitchTest

    <Fact>
    Public Sub APinSaleEndsWithItsTicketAndTheBillingHeader()
        sw.State.Terminal("1002").DebeCambiarClave = False
        Program.LogIn(sw, "1002", "654321")
        MyProject.Forms.Principal.pinesBtn.PerformClick()
        Dim pines = MyProject.Forms.Pines

        ' The first item is a placeholder line. Choose picks index 1 and also raises the commit
        ' that a plain SelectedIndex assignment would not.
        Assert.Equal({"--------", "CELLVOZ", "AVANZAR", "DR LEGAL"}, pines.proveedorComboBox.Items.Cast(Of ZaldaBex.ItemCombo).Select(Function(i) i.Descripcion))
        Program.Choose(pines.proveedorComboBox, 1)
        pines.productoComboBox.SelectedIndex = 0
        pines.numeroTextBox.Text = "3001234567"
        ' 654321 is terminal 1002's key, the same one used to log in.
        pines.claveTextBox.Text = "654321"
        Dim messages = MessageBoxes.Answer(Sub() pines.Button1.PerformClick())

        Dim sale = sw.State.Transactions.Single()
        ' The first box asks for confirmation, and the second reports the sale with its unpadded
        ' id.
        Assert.Equal({"Comprará un PIN  CELLVOZ 5000 de CELLVOZ, Esta seguro ? ", "Venta de Pin Exitosa CELLVOZ 5000 Id Transaccion : " & sale.Id}, messages)
        Assert.Equal(15000, sw.State.Terminal("1002").Saldo)
        Dim ticket = Program.TicketLines()
        Assert.StartsWith("DROGUERIA CENTRAL NIT 900123456", ticket(0))
        ' Joining the lines turns Contains into a substring search over the whole ticket. Contains
        ' on the array needs a whole line to match, as it does for the id below.
        Assert.Contains("No. Factura de Venta No. 1", String.Join("", ticket))
        Assert.Contains(sale.Id, ticket)
        Assert.Contains("PIN:", String.Join("", ticket))
    End Sub

    <Fact>
    Public Sub ALotterySaleTakesTheSeriesAndEndsWithItsTicket()
        Program.LogIn(sw)
        MyProject.Forms.Principal.loteriaBtn.PerformClick()
        Dim form = MyProject.Forms.LoteriaForm
        ' Lottery index 0 and a four-digit number are entered. Button1 then queries the series on
        ' offer, and there are three of them.
        form.loteriaComboBox.SelectedIndex = 0
        form.numeroTextBox.Text = "4321"
        form.Button1.PerformClick()

        Assert.Equal(3, form.SeriesListBox1.Items.Count)
        ' Index 1 sells series 002, which the switch records as 4321-002.
        form.SeriesListBox1.SelectedIndex = 1
        form.celularTextBox.Text = "3001234567"
        form.CedulaTextBox.Text = "79123456"
        form.claveTextBox.Text = "123456"
        Dim messages = MessageBoxes.Answer(Sub() form.Button3.PerformClick())

        Dim sale = sw.State.Transactions.Single()
        Assert.Equal("Transaccion Exitosa, Id transaccion : " & sale.Id.PadLeft(12, "0"c), messages.Last())
        Assert.Contains("4321-002", sw.State.Lotteries(0).Vendidos)
        ' 495000 is 5000 below the 500000 starting balance implied by the top-up test.
        Assert.Equal(495000, sw.State.Terminal(Program.TerminalId).Saldo)
        Dim ticket = Program.TicketLines()
        ' These five values must appear on consecutive lines in this order, beginning with the
        ' padded id and ending with the number.
        Assert.Contains(String.Join(Environment.NewLine, {sale.Id.PadLeft(12, "0"c), "LOTERIA DE BOGOTA", "2140", "20261231", "4321"}), String.Join(Environment.NewLine, ticket))
        Assert.Contains("002", ticket)
        ' The line after the one made of G plus the transaction's gana value without its first
        ' character must read 3.
        Assert.Equal("3", ticket(Array.IndexOf(ticket, "G" & sale.Datos("gana").Substring(1)) + 1))
    End Sub

    <Fact>
    Public Sub AWrongKeyOrAShortNumberIsRefusedWithAMessage()
        Program.LogIn(sw)
        MyProject.Forms.Principal.loteriaBtn.PerformClick()
        Dim form = MyProject.Forms.LoteriaForm
        form.loteriaComboBox.SelectedIndex = 0
        ' A three-digit number is refused before anything is sold.
        form.numeroTextBox.Text = "432"
        Assert.Equal({"Numero a consultar invalido o vacio, Vuelva a intentarlo"}, MessageBoxes.Answer(Sub() form.Button1.PerformClick()))

        form.numeroTextBox.Text = "4321"
        form.Button1.PerformClick()
        form.SeriesListBox1.SelectedIndex = 0
        form.celularTextBox.Text = "3001234567"
        form.CedulaTextBox.Text = "79123456"
        ' After a valid query, the wrong key makes the switch reject the purchase, so no
        ' transaction is kept.
        form.claveTextBox.Text = "999999"
        Dim messages = MessageBoxes.Answer(Sub() form.Button3.PerformClick())

        Assert.Equal("La compra ha sido rechazada por el servidor ERR: Usuario Invalido", messages.Last())
        Assert.Empty(sw.State.Transactions)
    End Sub

    <Fact>
    Public Sub ATopUpEndsWithItsTicket()
        Program.LogIn(sw)
        MyProject.Forms.Principal.recargaBtn.PerformClick()
        Dim form = MyProject.Forms.Recarga

        Assert.Equal({"CLARO", "MOVISTAR", "TIGO"}, form.operadorComboBox.Items.Cast(Of ZaldaBex.ItemCombo).Select(Function(i) i.Descripcion))
        form.operadorComboBox.SelectedIndex = 1
        ' The form refuses this nine-digit number, and the ten-digit one below goes through.
        form.numeroTextBox.Text = "300123456"
        form.valorTextBox.Text = "10000"
        form.claveTextBox.Text = "123456"
        Assert.Equal({"Debe digitar el numero celular a recargar"}, MessageBoxes.Answer(Sub() form.Button1.PerformClick()))
        form.numeroTextBox.Text = "3001234567"
        Dim messages = MessageBoxes.Answer(Sub() form.Button1.PerformClick())

        Dim sale = sw.State.Transactions.Single()
        Dim id = sale.Id.PadLeft(12, "0"c)
        ' Top-up messages pad the id to 12 characters, like lottery messages and unlike pin sales.
        Assert.Equal({"Recargará $ 10000 al celular 3001234567 de MOVISTAR, Esta seguro ? ", "Recarga Exitosa MOVISTAR Id Transaccion : " & id}, messages)
        Assert.Equal("3001234567", sale.Datos("celular"))
        Assert.Equal(490000, sw.State.Terminal(Program.TerminalId).Saldo)
        ' Joining with a bar checks that these lines are consecutive and in this order.
        Dim ticket = String.Join("|", Program.TicketLines())
        Assert.Contains("RECARGA MOVISTAR|" & id & "|CELULAR:   3001234567", ticket)
        Assert.Contains("VALOR:   $ 10000", ticket)
    End Sub
End Class
