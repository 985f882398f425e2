Imports ZaldaBex.My

<Collection("Forms")>
Public Class DaviplataTests
    Inherits SwitchTest

    ''' <summary>
    ''' Runs before every test, after SwitchTest's constructor has reset the environment and started
    ''' a new switch. It logs terminal 1001 in with its key and presses BtnZenrolix once on
    ''' Principal.
    ''' </summary>
    Public Sub New()
        Program.LogIn(sw)
        MyProject.Forms.Principal.BtnZenrolix.PerformClick()
    End Sub

    ''' <summary>
    ''' Fills the transfer request for a document, birth date and family code, then confirms it. It
    ''' returns the texts of the message boxes that the confirmation shows, and an empty list means
    ''' the confirmation went through without one.
    ''' </summary>
    Private Function AskForTransfer(cedula As String, nacimiento As Date, familia As String) As List(Of String)
        ' Confirmation forms left open by an earlier call are closed first, because the Single at
        ' the end must find exactly one.
        For Each f In Application.OpenForms.OfType(Of ZaldaBex.ConfirmacionPagoGiroZenrolix)().ToList()
            f.Close()
        Next
        MyProject.Forms.MenuGirosPagos.btnPagoSubsidios.PerformClick()
        MyProject.Forms.MenuZenrolix.btnPagoTienda.PerformClick()
        Dim pagos = MyProject.Forms.PagosGirosZenrolix
        pagos.txt_NumCedula.Text = cedula
        pagos.DateTimePicker1.Value = nacimiento
        pagos.txt_CodigoFamilia.Text = familia
        pagos.txt_clave.Text = Program.Clave
        ' Button4 submits the request and opens the confirmation form that the next line looks up.
        pagos.Button4.PerformClick()
        Dim confirmacion = Application.OpenForms.OfType(Of ZaldaBex.ConfirmacionPagoGiroZenrolix)().Single()
        Return MessageBoxes.Answer(Sub() confirmacion.Button1.PerformClick())
    End Function

    <Fact>
    Public Sub ASubsidyTransferIsPaidOnceWithItsTicket()
        ' The first request for this transfer raises no message and leaves the payment form open.
        Assert.Empty(AskForTransfer("52123456", New Date(1985, 3, 15), "778899"))
        Dim pagar = Application.OpenForms.OfType(Of ZaldaBex.PagarGiroDaviplata)().Single()

        Assert.Equal("MARIA", pagar.lb_nombre.Text)
        Assert.Equal("GOMEZ", pagar.lb_apellido.Text)
        ' lb_valor shows the raw 180000, while the success message below formats the same amount
        ' as $180.000.
        Assert.Equal("180000", pagar.lb_valor.Text)
        Assert.Equal("3109876543", pagar.lb_numeroCelular.Text)
        pagar.txt_clave.Text = Program.Clave
        Dim messages = MessageBoxes.Answer(Sub() pagar.Button4.PerformClick())

        Dim pago = sw.State.Transactions.Single()
        ' Giro ids are shown left-padded with zeros to 12 characters, so an id of 57 appears as
        ' 000000000057.
        Dim id = pago.Id.PadLeft(12, "0"c)
        Assert.Equal({"PAGO REALIZADO EXITOSAMENTE, Id Transacción:  " & id & ", Valor: $180.000"}, messages)
        Assert.True(sw.State.Transfers(0).Pagado)
        ' The padded id is the ticket's first line, while the holder's name and document appear
        ' further down.
        Assert.Equal({"TRANSACCION: " & id}, Program.TicketLines().Take(1))
        Assert.Contains("MARIA GOMEZ", Program.TicketLines())
        Assert.Contains("DOCUMENTO: 52123456", Program.TicketLines())

        ' Closes the request form left from the payment before the same transfer is asked for
        ' again.
        For Each f In Application.OpenForms.OfType(Of ZaldaBex.PagosGirosZenrolix)().ToList()
            f.Close()
        Next
        ' The same document, date and code now get the already-paid refusal instead of the payment
        ' form.
        Assert.Equal({"EL GIRO YA FUE PAGADO"}, AskForTransfer("52123456", New Date(1985, 3, 15), "778899"))
    End Sub

    <Fact>
    Public Sub ATransferToACorrectedNumberIsNotPaidWithoutTheKey()
        AskForTransfer("52123456", New Date(1985, 3, 15), "778899")
        Dim pagar = Application.OpenForms.OfType(Of ZaldaBex.PagarGiroDaviplata)().Single()
        ' Button1 lets the phone number be changed, and the new number is typed twice. The key
        ' field is left empty.
        pagar.Button1.PerformClick()
        pagar.txt_ingresar_celular.Text = "3001112233"
        pagar.txt_confirmar_numero_celular.Text = "3001112233"
        Dim messages = MessageBoxes.Answer(Sub() pagar.Button4.PerformClick())

        ' Without the key nothing is recorded: the switch keeps no transaction and the transfer
        ' stays unpaid.
        Assert.Equal({"Digite la clave"}, messages)
        Assert.Empty(sw.State.Transactions)
        Assert.False(sw.State.Transfers(0).Pagado)
    End Sub

    <Fact>
    Public Sub AWrongBirthDateOrFamilyCodeIsRefused()
        ' Both calls use document 80654321. The first swaps the day and month of the date that the
        ' second call gets past, so in the second call only the family code 999999 is wrong.
        Assert.Equal({"FECHA DE NACIMIENTO NO CORRESPONDE"}, AskForTransfer("80654321", New Date(1979, 2, 11), "112233"))
        Assert.Equal({"CODIGO DE FAMILIA NO CORRESPONDE"}, AskForTransfer("80654321", New Date(1979, 11, 2), "999999"))
        ' Neither refusal opens the payment form.
        Assert.Empty(Application.OpenForms.OfType(Of ZaldaBex.PagarGiroDaviplata)())
    End Sub

    ''' <summary>Types into a field and presses Tab there: the form's own ProcessTabKey checks the field and opens the next one.</summary>
    Private Shared Sub TypeAndTab(field As Control, text As String)
        field.Text = text
        ' Focus makes the field the active control, so the tab step starts from it.
        field.Focus()
        Dim form = field.FindForm()
        ' ProcessTabKey is not public, so it is looked up with NonPublic on the form's runtime
        ' type and called with True for a forward tab.
        form.GetType().GetMethod("ProcessTabKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {True})
    End Sub

    ''' <summary>Opens the deposit and types the first copy of each field; the confirmations come next.</summary>
    Private Function StartDeposit(valor As String) As ZaldaBex.DaviplataCashIn
        MyProject.Forms.MenuGirosPagos.btnPagoSubsidios.PerformClick()
        MyProject.Forms.MenuZenrolix.btnAbonoDaviplata.PerformClick()
        Dim cashIn = MyProject.Forms.DaviplataCashIn
        TypeAndTab(cashIn.daviplata, "3151234567")
        TypeAndTab(cashIn.valor, valor)
        ' The document type is set straight by index, with no Tab, before the document number is
        ' typed.
        cashIn.tipoDocumento.SelectedIndex = 1
        TypeAndTab(cashIn.documento, "1020304050")
        TypeAndTab(cashIn.celular, "3007654321")
        Return cashIn
    End Function

    Private Function Deposit(valor As String) As List(Of String)
        Dim cashIn = StartDeposit(valor)
        ' The confirmation copies repeat each first entry in the same order. The last test shows
        ' that Button1 stays disabled when the earlier ones are skipped.
        TypeAndTab(cashIn.daviplata_conf, "3151234567")
        TypeAndTab(cashIn.valor_conf, valor)
        TypeAndTab(cashIn.documento_conf, "1020304050")
        TypeAndTab(cashIn.celular_conf, "3007654321")
        cashIn.Button1.PerformClick()
        Dim confirmacion = Application.OpenForms.OfType(Of ZaldaBex.ConfirmacionAbonoDaviplata)().Single()

        ' The confirmation form shows the wallet number that was typed before it asks for the key.
        Assert.Equal("3151234567", confirmacion.lbl_numero_daviplata.Text)
        confirmacion.clave.Text = Program.Clave
        Return MessageBoxes.Answer(Sub() confirmacion.Button1.PerformClick())
    End Function

    <Fact>
    Public Sub ADaviplataWalletIsLoaded()
        Dim messages = Deposit("70000")

        Dim abono = sw.State.Transactions.Single()
        ' Deposit messages carry the transaction id as is, without the 12-character padding of
        ' giro payments.
        Assert.Equal({"ABONO EXITOSO AL DAVIPLATA 3151234567 POR $ 70000 ID TRX " & abono.Id}, messages)
        ' 430000 is 70000 below 500000, which is the starting balance that the top-up test's
        ' 490000 after a 10000 top-up also implies for terminal 1001.
        Assert.Equal(430000, sw.State.Terminal(Program.TerminalId).Saldo)
        ' The depositor recorded is the document that was typed, not either phone number.
        Assert.Equal("1020304050", abono.Datos("depositante"))
    End Sub

    <Fact>
    Public Sub ADepositWhoseHundredthsPassTheIntRangeIsSentWhole()
        ' Raises the balance well above the deposit, so only the size of the amount is under test.
        sw.State.Terminal(Program.TerminalId).Saldo = 50000000
        ' 42949673 in hundredths is 4294967300, above both 2147483647 and 4294967295, yet the
        ' success message shows the whole amount 42949673.
        Dim messages = Deposit("42949673")

        Dim abono = sw.State.Transactions.Single()
        Assert.Equal({"ABONO EXITOSO AL DAVIPLATA 3151234567 POR $ 42949673 ID TRX " & abono.Id}, messages)
    End Sub

    <Fact>
    Public Sub ADepositIsNotOfferedUntilEachFieldIsConfirmedInTurn()
        Dim cashIn = StartDeposit("70000")
        ' Only the last confirmation field is typed, so the three before it are skipped.
        Dim messages = MessageBoxes.Answer(Sub() TypeAndTab(cashIn.celular_conf, "3007654321"))

        Assert.Equal({"Debe confirmar el número Daviplata a cargar"}, messages)
        Assert.False(cashIn.Button1.Enabled)
    End Sub
End Class
