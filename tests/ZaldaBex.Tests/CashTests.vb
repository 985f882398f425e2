Imports ZaldaBex.My

<Collection("Forms")>
Public Class CashTests
    Inherits SwitchTest

    ''' <summary>
    ''' Button13 opens the cash menu after the login, which each test repeats on its own fresh
    ''' instance.
    ''' </summary>
    Public Sub New()
        Program.LogIn(sw)
        MyProject.Forms.Principal.Button13.PerformClick()
    End Sub

    ''' <summary>
    ''' The balance is read from the switch's state for the logged-in terminal, and it starts at
    ''' 500000 in each test.
    ''' </summary>
    Private ReadOnly Property Saldo As Long
        Get
            Return sw.State.Terminal(Program.TerminalId).Saldo
        End Get
    End Property

    <Fact>
    Public Sub TheDaysCashIsRegistered()
        MyProject.Forms.MenuEfectivo.btnRegistroEfectivo.PerformClick()
        Dim form = MyProject.Forms.RegistroEfectivo
        form.txt_valor.Text = "250000"
        form.txt_confirmacion_valor.Text = "250000"
        form.txt_clave.Text = "999999"
        ' A wrong key ends in "CLAVE INVALIDA" and records nothing; the form is then reopened from
        ' the menu and refilled before the right key is tried.
        Assert.Equal("CLAVE INVALIDA", MessageBoxes.Answer(Sub() form.Button1.PerformClick()).Last())
        Assert.Empty(sw.State.Transactions)

        MyProject.Forms.MenuEfectivo.btnRegistroEfectivo.PerformClick()
        form = MyProject.Forms.RegistroEfectivo
        form.txt_valor.Text = "250000"
        form.txt_confirmacion_valor.Text = "250000"
        form.txt_clave.Text = Program.Clave
        Dim messages = MessageBoxes.Answer(Sub() form.Button1.PerformClick())

        Dim registro = sw.State.Transactions.Single()
        ' The success message carries the registered value and the switch's transaction id.
        Assert.Equal("REGISTRO DE EFECTIVO EXITOSO POR $ 250000 ID TRX " & registro.Id, messages.Last())
        Assert.Equal(250000, registro.Valor)
    End Sub

    <Fact>
    Public Sub CashFromADistributorRaisesTheBalanceAndAWrongPinIsRefused()
        ' The selection form's default instance is taken before the click; with the distributor
        ' option, sending opens AceptacionDinero.
        Dim seleccion = MyProject.Forms.SeleccionAceptacion
        MyProject.Forms.MenuEfectivo.btnAceptacion.PerformClick()
        seleccion.rbDistribuidor.Checked = True
        seleccion.btnEnviar.PerformClick()
        Dim form = MyProject.Forms.AceptacionDinero
        form.txt_valor.Text = "60000"
        form.txt_clave_comercio.Text = Program.Clave
        form.txt_usuario_distribuidor.Text = "distri01"
        form.txt_pin_distribuidor.Text = "1111"
        ' A wrong distributor PIN is refused, and the balance stays at 500000.
        Assert.Equal("USUARIO O PIN DEL DISTRIBUIDOR INVALIDO", MessageBoxes.Answer(Sub() form.Button3.PerformClick()).Last())
        Assert.Equal(500000, Saldo)

        form.txt_pin_distribuidor.Text = "4321"
        ' The same form is sent again with the right PIN: 500000 plus 60000 gives 560000.
        Dim messages = MessageBoxes.Answer(Sub() form.Button3.PerformClick())

        Dim prestamo = sw.State.Transactions.Single()
        Assert.Equal("Transacción exitosa, número de aprobación: " & prestamo.Id, messages.Last())
        Assert.Equal(560000, Saldo)
        ' The ticket's first three lines are the title, the distributor's name and the transaction
        ' id.
        Assert.Equal({"ENTREGA DE EFECTIVO", vbCr & "RALDALIX S.A.", prestamo.Id}, Program.TicketLines().Take(3))
    End Sub

    <Fact>
    Public Sub CashGivenBackToADistributorLowersTheBalance()
        MyProject.Forms.MenuEfectivo.btnDevolucion.PerformClick()
        Dim form = MyProject.Forms.DevolucionEfectivo
        form.txt_valor.Text = "40000"
        form.txt_clave_comercio.Text = Program.Clave
        form.txt_usuario_distribuidor.Text = "distri02"
        form.txt_pin_distribuidor.Text = "8765"
        Dim messages = MessageBoxes.Answer(Sub() form.Button3.PerformClick())

        Dim devolucion = sw.State.Transactions.Single()
        Assert.Equal("Transacción exitosa, número de aprobación: " & devolucion.Id, messages.Last())
        ' Giving back 40000 lowers the starting 500000 to 460000.
        Assert.Equal(460000, Saldo)
        Assert.Equal("DEVOLUCION DE EFECTIVO", Program.TicketLines()(0))
    End Sub

    <Fact>
    Public Sub CashFromACollectionCentreEndsWithItsTicket()
        Dim seleccion = MyProject.Forms.SeleccionAceptacion
        MyProject.Forms.MenuEfectivo.btnAceptacion.PerformClick()
        seleccion.rbCentroAcopio.Checked = True
        seleccion.btnEnviar.PerformClick()
        Dim busqueda = MyProject.Forms.BusquedaCentroAcopio
        ' The combo begins with a placeholder item, followed by one "id - name" item for each
        ' collection centre.
        Assert.Equal({"--- Seleccione un Centro de Acopio ---", "5 - CENTRO NORTE", "7 - CENTRO SUR"}, busqueda.cbNombreCentroAcopio.Items.Cast(Of ZaldaBex.ItemCombo).Select(Function(i) i.Descripcion))
        ' Typing id 7 and searching opens AceptacionDineroCentroAcopio for that centre, found
        ' through OpenForms.
        busqueda.txtIdCentroAcopio.Text = "7"
        busqueda.btnBuscar.PerformClick()
        Dim form = Application.OpenForms.OfType(Of ZaldaBex.AceptacionDineroCentroAcopio)().Single()

        Assert.Equal("7-CENTRO SUR", form.lblNombreCentroAcopio.Text)
        form.txt_valor.Text = "120000"
        form.txtClave.Text = Program.Clave
        Dim messages = MessageBoxes.Answer(Sub() form.btnConfirmar.PerformClick())

        Dim aceptacion = sw.State.Transactions.Single()
        Assert.Equal("Transaccion exitosa ID TRX " & aceptacion.Id, messages.Last())
        ' Cash from the centre raises the balance: 500000 plus 120000 gives 620000.
        Assert.Equal(620000, Saldo)
        Dim ticket = MyProject.Forms.VisorTiqueteDispersion.ReportViewer1.Text.Split({Environment.NewLine}, StringSplitOptions.None)
        ' After the first line, the ticket lists the transaction id, the point of sale, the
        ' centre, a fixed "100" and the value.
        Assert.Equal({aceptacion.Id, "501-TIENDA LA ESQUINA", "7-CENTRO SUR", "100", "120000"}, ticket.Skip(1))
    End Sub

    <Fact>
    Public Sub APendingDispersionIsAcceptedOrRejectedAndLeavesTheList()
        MyProject.Forms.MenuEfectivo.btnDispersiones.PerformClick()
        Dim form = MyProject.Forms.ControlDispersion
        Dim rows = form.FLayoutP1.Controls.OfType(Of CheckBox)().ToList()
        ' The switch holds two pending dispersions, and each one appears as a checkbox row.
        Assert.Equal(2, rows.Count)

        rows(0).Checked = True
        form.FLayoutP1.Controls.OfType(Of TextBox)().First().Text = Program.Clave
        ' With the first row checked and the key typed, OK first asks to confirm the 150000
        ' delivery and then accepts it.
        Dim messages = MessageBoxes.Answer(Sub() form.FLayoutP1.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())

        Dim aceptada = sw.State.Transactions.Single()
        Assert.Equal({"Va a aceptar la ENTREGA de dinero del centro de acopio por valor de $ 150000 Está seguro?", "Transaccion exitosa ID TRX " & aceptada.Id}, messages)
        ' Accepting adds the 150000 delivery to the balance: 500000 becomes 650000.
        Assert.Equal(650000, Saldo)
        Assert.Contains("CENTRO NORTE", MyProject.Forms.VisorTiqueteDispersion.ReportViewer1.Text)

        MyProject.Forms.MenuEfectivo.btnDispersiones.PerformClick()
        form = MyProject.Forms.ControlDispersion
        ' After reopening, only the unaccepted dispersion is left, so each Single finds exactly
        ' one control.
        form.FLayoutP1.Controls.OfType(Of CheckBox)().Single().Checked = True
        Dim clave = form.FLayoutP1.Controls.OfType(Of TextBox)().Single()
        Dim rechazar = form.FLayoutP1.Controls.OfType(Of Button)().Single(Function(b) b.Text = "RECHAZAR")
        clave.Text = "999999"
        ' A wrong key is refused; with the right key, the rejection leaves no pending dispersion
        ' on the switch.
        Assert.Equal("CLAVE INVALIDA", MessageBoxes.Answer(Sub() rechazar.PerformClick()).Last())
        clave.Text = Program.Clave
        Assert.Equal("Transacción Rechazada Exitosamente", MessageBoxes.Answer(Sub() rechazar.PerformClick()).Last())
        Assert.Empty(sw.State.Dispersions)
    End Sub
End Class
