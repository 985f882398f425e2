''' <summary>
''' Shows the merchant's pending invoice and registers a payment against it, either for an amount
''' the user types or for the displayed total balance. On load it opens a channel to Principal.host
''' and Principal.port and asks for the pending invoice. It splits the '@'-separated reply into the
''' value labels, or hides the whole invoice panel when the server answers "98". Each payment button
''' checks the merchant key against its confirmation and asks for OK/Cancel confirmation. It then
''' opens a new channel, sends the terminal id, amount and key, shows the server's reply and closes
''' the form. The key, confirmation and amount boxes accept only digits and backspace.
''' </summary>
Public Class RegistroAbono
    ''' <summary>
    ''' Backing store for numClave; the property reads and writes it unchanged.
    ''' </summary>
    Private clave As String

    Public Property numClave As String
        Get
            Return Me.clave
        End Get
        Set(value As String)
            Me.clave = value
        End Set
    End Property

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click
    End Sub

    Private Sub TextBox3_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Microsoft.VisualBasic.Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Registers a payment for the amount typed in txt_valor. The checks run in order: key empty,
    ''' confirmation empty, key and confirmation differ, amount empty. The first one that fails
    ''' shows its message and moves focus to that field, so each click reports at most one problem.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If (Me.txt_ClaveComercio.Text.Trim.Equals("")) Then
            MessageBox.Show("Digite la clave del comercio", "WINPOS")
            Me.txt_ClaveComercio.Focus()
        ElseIf (Me.txt_conf_ClaveComercio.Text.Trim.Equals("")) Then
            MessageBox.Show("Digite la confirmacion de la clave para el comercio", "WINPOS")
            Me.txt_conf_ClaveComercio.Focus()
        ElseIf ((Not (Me.txt_ClaveComercio.Text.Trim.Equals(Me.txt_conf_ClaveComercio.Text.Trim)))) Then
            MessageBox.Show("La clave de comercio con su confirmación no coinciden", "WINPOS")
            Me.txt_ClaveComercio.Focus()
        ElseIf (Me.txt_valor.Text.Trim.Equals("")) Then
            MessageBox.Show("Digite el valor a abonar", "WINPOS")
            Me.txt_valor.Focus()
        Else
            ' MsgBox returns a MsgBoxResult held in an Object, so the comparison below is
            ' late-bound; MsgBoxResult.Ok and DialogResult.OK share the numeric value 1, so OK
            ' matches.
            Dim dialog As Object = MsgBox("Va a realizar un abono a su factura por $ " & Me.txt_valor.Text.Trim & " Esta seguro de registrarlo? ", MsgBoxStyle.OkCancel, "Confirmación de Registro de Abono")
            If (dialog = System.Windows.Forms.DialogResult.OK) Then
                ' A new channel is built for each request from the host and port kept on
                ' Principal; connect reports success as a Boolean.
                Dim chanel As com.bridator.iso.Channel = New com.bridator.iso.Channel(Principal.host, Principal.port)
                If (chanel.connect()) Then
                    Dim registroAbono As com.bridator.obdarix.RegistroAbono = New com.bridator.obdarix.RegistroAbono(chanel)
                    Dim dto As com.bridator.obdarix.dto.RegistroAbonoDTO = New com.bridator.obdarix.dto.RegistroAbonoDTO

                    ' The DTO created above is replaced by the server's answer. Leading zeros are
                    ' stripped from the amount before sending, so "00150" is sent as "150". The
                    ' key is sent trimmed.
                    dto = registroAbono.registrarAbono(Principal.dtoLogin.getTerminalId, Me.txt_valor.Text.Trim.TrimStart("0"), Me.txt_ClaveComercio.Text.Trim)
                    ' A Nothing result means no answer DTO came back, and a generic failure
                    ' message is shown. Otherwise the server's own message is shown for both the
                    ' "00" code and any other code.
                    If dto IsNot Nothing Then
                        If dto.getIdError().Trim.Equals("00") Then
                            MessageBox.Show(dto.getMensaje, "ZaldaBex")
                        Else
                            MessageBox.Show(dto.getMensaje, "ZaldaBex")
                        End If
                    Else
                        MessageBox.Show("Ocurrió una falla durante el registro del abono", "ZaldaBex")
                    End If
                Else
                    MessageBox.Show("No se estableció conexión con el servidor", "ZaldaBex")
                End If
                ' Once the user has confirmed, the form closes after every outcome: success,
                ' server error, no DTO or no connection.
                Me.Close()
            Else
                ' Cancel clears all three inputs, not just the amount, so the key and its
                ' confirmation must be typed again.
                Me.txt_ClaveComercio.Text = ""
                Me.txt_conf_ClaveComercio.Text = ""
                Me.txt_valor.Text = ""
                Me.txt_ClaveComercio.Focus()
            End If
        End If

    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the pending invoice when the form opens. The fixed arguments "1" and "1234" are passed
    ''' as they stand, together with the merchant id and user account from the login DTO.
    ''' </summary>
    Private Sub RegistroAbono_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.txt_ClaveComercio.Focus()
        Dim chanel As com.bridator.iso.Channel = New com.bridator.iso.Channel(Principal.host, Principal.port)

        If (chanel.connect()) Then
            Dim r As com.bridator.obdarix.RegistroAbono = New com.bridator.obdarix.RegistroAbono(chanel)
            Dim dto As com.bridator.obdarix.dto.FacturaPendienteDTO = r.consultarFacturaPendiente("1", Principal.dtoLogin.getComercioId, Principal.dtoLogin.getUsuacuenta, "1234")
            If dto IsNot Nothing Then
                ' On "00" the message holds '@'-separated fields that are mapped by position. For
                ' example, field 0 is the invoice number, 3 is the total balance used by the
                ' pay-last-invoice button, and 14 is the cut total. A reply with fewer than 15
                ' fields throws IndexOutOfRangeException here.
                If dto.getIdError.Equals("00") Then
                    lb_sin_facturas.Visible = False
                    Dim factura() As String = Split(dto.getMensaje, "@")
                    lb_info_IdComercio.Text = factura(12)   'numero de comercio
                    lb_info_idFactura.Text = factura(0)      'numero de factura
                    lb_info_SaldoInicial.Text = factura(2)      'saldo inicial
                    lb_info_ValorCausado.Text = factura(11)     'valor causado
                    lb_info_EntregaDinero.Text = factura(7)     'entrega de dinero
                    lb_info_DevolucionDinero.Text = factura(8)     'devolucion de dinero
                    lb_info_pagos.Text = factura(9)     'pago
                    lb_info_Comisiones.Text = factura(1)        'comminsiones
                    lb_info_TotalCorte.Text = factura(14)       'total del corte
                    lb_info_Abonos.Text = factura(4)        'abonos
                    lb_info_AjusteCredito.Text = factura(5)         'aju
                    lb_info_AjusteDebito.Text = factura(6)
                    lb_info_OtrosCargos.Text = factura(10)
                    lb_info_SaldoTotal.Text = factura(3)
                    lb_infoVentasHastaHoy.Text = factura(13)
                ElseIf dto.getIdError.Equals("98") Then
                    Me.lb_titulo_principal.Visible = False
                    Me.lb_sin_facturas.Visible = True
                    Me.lb_sin_facturas.Text = dto.getMensaje.Trim()
                    Me.lb_IdComercio.Visible = False
                    Me.lb_IdFactura.Visible = False
                    Me.lb_SaldoInicial.Visible = False
                    Me.lb_ValorCausado.Visible = False
                    Me.lb_EntregaDinero.Visible = False
                    Me.lb_DevolucionDinero.Visible = False
                    Me.lb_Pagos.Visible = False
                    Me.lb_Comisiones.Visible = False
                    Me.lb_TotalCorte.Visible = False
                    Me.lb_Abonos.Visible = False
                    Me.lb_AjusteCredito.Visible = False
                    Me.lb_AjusteDebito.Visible = False
                    Me.lb_OtrosCargos.Visible = False
                    Me.lb_SaldoTotal.Visible = False
                    Me.lb_VentasHastaHoy.Visible = False

                    Me.lb_info_IdComercio.Visible = False
                    Me.lb_info_idFactura.Visible = False
                    Me.lb_info_SaldoInicial.Visible = False
                    Me.lb_info_ValorCausado.Visible = False
                    Me.lb_info_EntregaDinero.Visible = False
                    Me.lb_info_DevolucionDinero.Visible = False
                    Me.lb_info_pagos.Visible = False
                    Me.lb_info_Comisiones.Visible = False
                    Me.lb_info_TotalCorte.Visible = False
                    Me.lb_info_Abonos.Visible = False
                    Me.lb_info_AjusteCredito.Visible = False
                    Me.lb_info_AjusteDebito.Visible = False
                    Me.lb_info_OtrosCargos.Visible = False
                    Me.lb_info_SaldoTotal.Visible = False
                    Me.lb_infoVentasHastaHoy.Visible = False

                    Me.lb_titulo_aplicarPagoUltimaFactura.Visible = False
                    Me.btn_aplicaPagoUltimaFactura.Visible = False


                Else
                    ' Any other code shows the server message without a title and closes the form.
                    MessageBox.Show(dto.getMensaje)
                    Me.Close()
                End If
            Else
                ' No DTO at all is also treated as fatal for the form.
                MessageBox.Show("Fallo la transacción")
                Me.Close()
            End If
        Else
            ' When the connection fails, the form stays open but the pay-last-invoice controls are
            ' hidden, because no total balance was loaded for them to send.
            MessageBox.Show("No se estableció comunicación con el servidor")
            Me.lb_titulo_aplicarPagoUltimaFactura.Visible = False
            Me.btn_aplicaPagoUltimaFactura.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all three input boxes. InStr returns 0 only when the typed character is
    ''' not in "0123456789" plus Backspace. Typing '5' gives 6 and is kept, while typing 'a' gives 0
    ''' and the character is overwritten.
    ''' </summary>
    Private Sub txt_valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor.KeyPress, txt_ClaveComercio.KeyPress, txt_conf_ClaveComercio.KeyPress
        If (InStr(1, "0123456789" & ControlChars.Back, e.KeyChar, CompareMethod.Binary) = 0) Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' A right-click on any of the three input boxes shows a notice.
    ''' </summary>
    Private Sub txt_ClaveComercio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt_valor.MouseDown, txt_conf_ClaveComercio.MouseDown, txt_ClaveComercio.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "ZaldaBex")
        End If
    End Sub
    ''' <summary>
    ''' Pays the total balance shown in lb_info_SaldoTotal, which was filled from field 3 on load.
    ''' It applies the same three key checks as Button1 but no amount check, since the amount comes
    ''' from the loaded invoice.
    ''' </summary>
    Private Sub btn_aplicaPagoUltimaFactura_Click(sender As System.Object, e As System.EventArgs) Handles btn_aplicaPagoUltimaFactura.Click
        If (Me.txt_ClaveComercio.Text.Trim.Equals("")) Then
            MessageBox.Show("Digite la clave del comercio", "ZaldaBex")
            Me.txt_ClaveComercio.Focus()
        ElseIf (Me.txt_conf_ClaveComercio.Text.Trim.Equals("")) Then
            MessageBox.Show("Digite la confirmacion de la clave para el comercio", "ZaldaBex")
            Me.txt_conf_ClaveComercio.Focus()
        ElseIf ((Not (Me.txt_ClaveComercio.Text.Trim.Equals(Me.txt_conf_ClaveComercio.Text.Trim)))) Then
            MessageBox.Show("La clave de comercio con su confirmación no coinciden", "ZaldaBex")
            Me.txt_ClaveComercio.Focus()
        Else

            Dim dialog As Object = MsgBox("Va a realizar un abono a su factura por $ " & Me.lb_info_SaldoTotal.Text.Trim & " Esta seguro de registrarlo? ", MsgBoxStyle.OkCancel, "Confirmación de Registro de Abono")
            If (dialog = System.Windows.Forms.DialogResult.OK) Then
                Dim chanel As com.bridator.iso.Channel = New com.bridator.iso.Channel(Principal.host, Principal.port)
                If (chanel.connect()) Then
                    Dim registroAbono As com.bridator.obdarix.RegistroAbono = New com.bridator.obdarix.RegistroAbono(chanel)
                    Dim dto As com.bridator.obdarix.dto.RegistroAbonoDTO = New com.bridator.obdarix.dto.RegistroAbonoDTO

                    ' Unlike Button1, the amount is the label text trimmed of spaces only; leading
                    ' zeros are not removed.
                    dto = registroAbono.registrarAbono(Principal.dtoLogin.getTerminalId, Me.lb_info_SaldoTotal.Text.Trim, Me.txt_ClaveComercio.Text.Trim)
                    If dto IsNot Nothing Then
                        If dto.getIdError().Trim.Equals("00") Then
                            MessageBox.Show(dto.getMensaje, "ZaldaBex")
                        Else
                            MessageBox.Show(dto.getMensaje, "ZaldaBex")
                        End If
                    Else
                        MessageBox.Show("Ocurrió una falla durante el registro del abono", "ZaldaBex")
                    End If
                Else
                    MessageBox.Show("No se estableció conexión con el servidor", "ZaldaBex")
                End If
                ' As with Button1, the form closes after any confirmed attempt.
                Me.Close()
            Else
                ' Cancel also clears txt_valor, even though this path never reads it, and returns
                ' focus to the key box.
                Me.txt_ClaveComercio.Text = ""
                Me.txt_conf_ClaveComercio.Text = ""
                Me.txt_valor.Text = ""
                Me.txt_ClaveComercio.Focus()
            End If
        End If
    End Sub
End Class
