Imports ZaldaBex.My

<Collection("Forms")>
Public Class InvoiceTests
    Inherits SwitchTest

    <Fact>
    Public Sub APaymentTowardThePendingInvoiceLowersItsBalance()
        ' Button1 on Principal opens RegistroAbono, filled with the pending invoice's id, balance
        ' and shop id for terminal 1001.
        Program.LogIn(sw)
        MyProject.Forms.Principal.Button1.PerformClick()
        Dim form = MyProject.Forms.RegistroAbono

        Assert.Equal("202612001", form.lb_info_idFactura.Text)
        Assert.Equal("287500", form.lb_info_SaldoTotal.Text)
        Assert.Equal("501", form.lb_info_IdComercio.Text)
        ' The shop key is typed twice, once in the field and once in its confirmation.
        form.txt_ClaveComercio.Text = Program.Clave
        form.txt_conf_ClaveComercio.Text = Program.Clave
        form.txt_valor.Text = "87500"
        Dim messages = MessageBoxes.Answer(Sub() form.Button1.PerformClick())

        Dim abono = sw.State.Transactions.Single()
        ' Two boxes are answered, first the question and then the result. 287500 minus 87500 gives
        ' the new balance of 200000.
        Assert.Equal({"Va a realizar un abono a su factura por $ 87500 Esta seguro de registrarlo? ", "ABONO REGISTRADO ID TRX " & abono.Id & ". NUEVO SALDO DE LA FACTURA $ 200000"}, messages)
        ' Reopening the form reads the invoice again, which now shows a balance of 200000 and
        ' 87500 paid.
        MyProject.Forms.Principal.Button1.PerformClick()
        Assert.Equal("200000", MyProject.Forms.RegistroAbono.lb_info_SaldoTotal.Text)
        Assert.Equal("87500", MyProject.Forms.RegistroAbono.lb_info_Abonos.Text)
    End Sub

    <Fact>
    Public Sub AShopWithNoPendingInvoiceIsToldSoAndTheFormStaysOpen()
        ' Without this, logging in as 1002 would land on CambioClaveForm instead of Principal.
        sw.State.Terminal("1002").DebeCambiarClave = False
        Program.LogIn(sw, "1002", "654321")
        MyProject.Forms.Principal.Button1.PerformClick()
        Dim form = MyProject.Forms.RegistroAbono

        ' The form still opens and shows the notice, but it hides the button that applies a
        ' payment.
        Assert.True(form.Visible)
        Assert.True(form.lb_sin_facturas.Visible)
        Assert.Equal("NO TIENE FACTURAS PENDIENTES DE PAGO", form.lb_sin_facturas.Text)
        Assert.False(form.btn_aplicaPagoUltimaFactura.Visible)
    End Sub
End Class
