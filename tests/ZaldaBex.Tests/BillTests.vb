Imports ZaldaBex.My

''' <summary>
''' Putting the class in the "Forms" collection ties it to the other form tests, which share default
''' instances and the switch state.
''' </summary>
<Collection("Forms")>
Public Class BillTests
    Inherits SwitchTest

    ' Energy agreement (IAC 7709998000012), reference 0012345678, 45,000 pesos due 2026-12-31.
    Private Const Barcode As String = "41577099980000128020001234567839000000045000" & "9620261231"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test logs in against sw and opens the
    ''' bills menu before anything else.
    ''' </summary>
    Public Sub New()
        Program.LogIn(sw)
        MyProject.Forms.Principal.facturasBtn.PerformClick()
    End Sub

    ''' <summary>
    ''' pinesBtn opens the barcode screen. The search opens a new confirmation form, found through
    ''' OpenForms; Single fails the test if none or more than one is open.
    ''' </summary>
    Private Function ReadBarcode() As ZaldaBex.ConfirmarRecaudoCodigoBarras
        MyProject.Forms.MenuRecaudo.pinesBtn.PerformClick()
        Dim lectura = MyProject.Forms.RecaudoCodigoBarras
        lectura.txtCodigoBarras.Text = Barcode
        lectura.btnBuscar.PerformClick()
        Return Application.OpenForms.OfType(Of ZaldaBex.ConfirmarRecaudoCodigoBarras)().Single()
    End Function

    <Fact>
    Public Sub ABillCollectedByBarcodeEndsWithItsTicket()
        Dim confirmar = ReadBarcode()
        Dim lectura = MyProject.Forms.RecaudoCodigoBarras

        Assert.Equal("EMPRESA DE ENERGIA", confirmar.convenioValorLbl.Text)
        Assert.Equal("0012345678", confirmar.referencia1ValorLbl.Text)
        ' The due date is shown as digits in day, month, year order, with no separators.
        Assert.Equal("31122026", confirmar.fechaValorLbl.Text)
        confirmar.valorText.Text = "45000"
        confirmar.celularText.Text = "3001234567"
        confirmar.claveText.Text = Program.Clave
        Dim messages = MessageBoxes.Answer(Sub() confirmar.confirmarBtn.PerformClick())

        Dim pago = sw.State.Transactions.Single()
        Assert.Equal({"[Confirmación de pago de facturas]", "Transaccion Exitosa"}, messages)
        Assert.Equal(45000, pago.Valor)
        ' The terminal starts at 500000, and paying 45000 leaves 455000.
        Assert.Equal(455000, sw.State.Terminal(Program.TerminalId).Saldo)
        Dim ticket = Program.TicketLines()
        Assert.Contains("EMPRESA DE ENERGIA", ticket)
        Assert.Contains("0012345678", ticket)
        Assert.Contains("$ 45000.00", ticket)
        Assert.Contains(pago.Datos("talon"), ticket)
        ' The barcode screen is no longer visible after the payment, because the confirmation form
        ' closes it through its default instance.
        Assert.False(lectura.Visible)
    End Sub

    <Fact>
    Public Sub ABillIsNotSentBeforeTheMobileAndKeyAreTyped()
        Dim confirmar = ReadBarcode()
        confirmar.valorText.Text = "45000"
        Dim messages = MessageBoxes.Answer(Sub() confirmar.confirmarBtn.PerformClick())

        ' With the mobile and key still empty, validation stops the click: the switch records
        ' nothing and the button stays enabled.
        Assert.Equal({"Debe ingresar valor, celular y clave"}, messages)
        Assert.Empty(sw.State.Transactions)
        Assert.True(confirmar.confirmarBtn.Enabled)
    End Sub

    <Fact>
    Public Sub AnUnknownBarcodeIsToldAndNothingOpens()
        MyProject.Forms.MenuRecaudo.pinesBtn.PerformClick()
        Dim lectura = MyProject.Forms.RecaudoCodigoBarras
        lectura.txtCodigoBarras.Text = "41577099989999998020001234567"
        ' The switch has no agreement for this barcode, so its message is shown and no
        ' confirmation form is opened.
        Dim messages = MessageBoxes.Answer(Sub() lectura.btnBuscar.PerformClick())

        Assert.Equal({"CONVENIO NO ENCONTRADO PARA EL CODIGO DE BARRAS"}, messages)
        Assert.Empty(Application.OpenForms.OfType(Of ZaldaBex.ConfirmarRecaudoCodigoBarras)())
    End Sub

    <Fact>
    Public Sub ABillCollectedByAgreementCodeEndsWithItsTicket()
        ' loteriaBtn opens the search by agreement code or account. Each field is typed twice to
        ' match its confirmation box, and Button4 runs the search.
        MyProject.Forms.MenuRecaudo.loteriaBtn.PerformClick()
        Dim form = MyProject.Forms.RecaudoAlterno
        form.txt_buscar_codConvenio_NumCuenta.Text = "7709998000029"
        form.txt_confirmar_buscar_codConvenio_NumCuenta.Text = "7709998000029"
        form.Button4.PerformClick()

        Assert.Equal("ACUEDUCTO MUNICIPAL", form.lb_nombre_convenio.Text)
        Assert.Equal({"MATRICULA", "PERIODO"}, {form.lb_ref1.Text, form.lb_ref2.Text})
        ' This agreement has two references, so the second reference box is enabled and both
        ' values are sent.
        Assert.True(form.txt_ref2.Enabled)
        form.txt_ref1.Text = "12345678"
        form.txt_conf_ref1.Text = "12345678"
        form.txt_ref2.Text = "202612"
        form.txt_conf_ref2.Text = "202612"
        form.txt_valor.Text = "32000"
        form.txt_conf_valor.Text = "32000"
        form.txt_celular.Text = "3001234567"
        form.txt_conf_celular.Text = "3001234567"
        form.txt_clave.Text = Program.Clave
        Dim messages = MessageBoxes.Answer(Sub() form.Button3.PerformClick())

        Dim pago = sw.State.Transactions.Single()
        ' The approval number is the transaction id padded with zeros to 12 characters; for
        ' example, id "37" is shown as "000000000037".
        Assert.Equal({"Transaccion Exitosa, Numero de Aprobacion # " & pago.Id.PadLeft(12, "0"c)}, messages)
        Assert.Equal(32000, pago.Valor)
        Assert.Equal({"12345678", "202612"}, {pago.Datos("referencia1"), pago.Datos("referencia2")})
        Dim ticket = Program.TicketLines()
        Assert.Contains("ACUEDUCTO MUNICIPAL", ticket)
        Assert.Contains("7709998000029", ticket)
        Assert.Contains("32000", ticket)
    End Sub

    <Fact>
    Public Sub AnUnknownAgreementCodeIsToldAndTheFormStaysOpen()
        MyProject.Forms.MenuRecaudo.loteriaBtn.PerformClick()
        Dim form = MyProject.Forms.RecaudoAlterno
        form.txt_buscar_codConvenio_NumCuenta.Text = "99999"
        form.txt_confirmar_buscar_codConvenio_NumCuenta.Text = "99999"
        Dim messages = MessageBoxes.Answer(Sub() form.Button4.PerformClick())

        Assert.Equal({"NO EXISTE UN CONVENIO CON EL CODIGO O LA CUENTA 99999"}, messages)
        ' After a failed search envioOk stays False, and the form remains open for another code.
        Assert.False(form.envioOk)
        Assert.True(form.Visible)
    End Sub
End Class
