''' <summary>
''' Runs an alternate collection payment in a form. The user types an agreement code or account
''' number twice, and consultarConvenio looks it up through RecaudoZenrolix. consultarInformacion
''' reads the reply, then enables and relabels the reference, amount and mobile fields.
''' ProcessTabKey takes the user through each entry once and then again in matching confirmation
''' boxes, masking each box as it is left. Button3 checks everything again and sends the payment
''' with the agreement held in infoConvenioDTO, and on success shows a ticket in VisorTiquetes.
''' envioOk gates sending on a successful lookup, and error_dig counts consecutive validation
''' failures, clearing the entry on the second one in a row.
''' </summary>
Public Class RecaudoAlterno


    ''' <summary>
    ''' Holds the result of the last consultarInformacion call and is cleared by refrescarPantalla.
    ''' Button3 refuses to send while it is False, so a payment always needs a lookup that
    ''' succeeded.
    ''' </summary>
    Public envioOk As Boolean = False
    Private debug As Boolean
    ''' <summary>
    ''' Counts consecutive validation failures across all fields, not per field. Each failure adds
    ''' one, each passed check resets it to 0, and once it exceeds 1 refrescarPantalla wipes the
    ''' entry. Example: Tab out of an empty amount gives 1, the same again gives 2, and the screen
    ''' is reset.
    ''' </summary>
    Private error_dig As Integer = 0
    ''' <summary>
    ''' The only non-digit, non-control character most KeyPress filters let through. It is set in
    ''' the Load handler, which must run before any typing because the filters compare against it.
    ''' </summary>
    Private Sep As Char

    ''' <summary>
    ''' The agreement returned by the latest lookup. Every lookup path overwrites it, even one that
    ''' fails. Button3 passes it to pagoAlterno and reads its agreement code for the ticket, so the
    ''' payment always uses whatever was looked up last.
    ''' </summary>
    Dim infoConvenioDTO As com.bridator.obdarix.dto.InformacionConvenioDTO = New com.bridator.obdarix.dto.InformacionConvenioDTO

    Private Sub RecaudoAlterno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Sep = "."

        debug = False

        ' The Shown handler sets this same focus again once the form is visible.
        txt_buscar_codConvenio_NumCuenta.Focus()


    End Sub
    ''' <summary>
    ''' Returns the entry area to its locked, unmasked starting state and sets error_dig to 0. It
    ''' then calls consultarConvenio, which still reads the search boxes because they are not
    ''' cleared here, so the same agreement is looked up again and the fields are re-enabled from
    ''' the fresh reply. Validation handlers call it on a second consecutive failure, so it can run
    ''' while focus is moving.
    ''' </summary>
    Private Sub refrescarPantalla()
        ' Cleared first, so if the repeated lookup fails, sending stays blocked until a later
        ' lookup succeeds.
        envioOk = False
        txt_fecha.Text = ""
        txt_fecha.Enabled = False

        txt_codigo_convenio.Text = ""
        txt_codigo_convenio.Enabled = True
        txt_IAC.Text = ""
        txt_IAC.Enabled = True

        lb_ref1.Text = "Referencia 1"
        lb_conf_ref1.Text = "Referencia 1"
        lb_ref1.Enabled = False
        lb_confirmar_ref1.Enabled = False
        lb_conf_ref1.Enabled = False
        txt_ref1.Text = ""
        ' An empty PasswordChar shows the text in clear again, which undoes the masking the Leave
        ' handlers applied.
        txt_ref1.PasswordChar = ""
        txt_conf_ref1.Text = ""
        txt_conf_ref1.PasswordChar = ""
        txt_ref1.Enabled = False
        txt_conf_ref1.Enabled = False

        lb_ref2.Text = "Referencia 2"
        lb_conf_ref2.Text = "Referencia 2"
        lb_ref2.Enabled = False
        lb_confirmar_ref2.Enabled = False
        lb_conf_ref2.Enabled = False
        txt_ref2.Text = ""
        txt_ref2.PasswordChar = ""
        txt_conf_ref2.Text = ""
        txt_conf_ref2.PasswordChar = ""
        txt_ref2.Enabled = False
        txt_conf_ref2.Enabled = False

        txt_valor.Text = ""
        txt_valor.PasswordChar = ""
        txt_valor.Enabled = False
        txt_conf_valor.Text = ""
        txt_conf_valor.PasswordChar = ""
        txt_conf_valor.Enabled = False

        txt_celular.Text = ""
        txt_celular.PasswordChar = ""
        txt_conf_celular.Text = ""
        txt_conf_celular.PasswordChar = ""
        txt_conf_celular.Enabled = False

        txt_clave.Enabled = False

        error_dig = 0

        ' The lookup runs last, so the field states set by consultarInformacion win over the
        ' defaults above.
        consultarConvenio()

        txt_ref1.Focus()

    End Sub

    ''' <summary>
    ''' Looks up the agreement by its code when the box is left with a non-blank value. Flag 2 makes
    ''' consultarInformacion show the agreement name and, on reply code "90", clear this box again.
    ''' A value of only spaces is emptied instead.
    ''' </summary>
    Private Sub txt_codigo_convenio_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo_convenio.Leave
        If Not txt_codigo_convenio.Text.Trim.Equals("") Then

            Dim recaudoZenrolix As com.bridator.obdarix.RecaudoZenrolix = New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port)

            infoConvenioDTO = recaudoZenrolix.consultarInfoConvenioCodConvenio(txt_codigo_convenio.Text.Trim)

            envioOk = consultarInformacion(infoConvenioDTO, 2)
        Else
            txt_codigo_convenio.Text = ""
        End If
    End Sub

    Private Sub txt_codigo_convenio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_codigo_convenio.KeyPress
        ' Enter runs the lookup. Otherwise only digits and Backspace are kept, and any other key
        ' is blanked to ControlChars.NullChar.
        If e.KeyChar = ControlChars.Cr Then
            If Not txt_codigo_convenio.Text.Trim.Equals("") Then

                Dim recaudoZenrolix As com.bridator.obdarix.RecaudoZenrolix = New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port)

                infoConvenioDTO = recaudoZenrolix.consultarInfoConvenioCodConvenio(txt_codigo_convenio.Text.Trim)

                envioOk = consultarInformacion(infoConvenioDTO, 2)
            End If
        ElseIf InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    ''' <summary>
    ''' Works like the code-box Leave handler but looks up by IAC. Flag 3 shows the name and, on
    ''' reply "90", clears the IAC box instead.
    ''' </summary>
    Private Sub txt_IAC_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_IAC.Leave
        If Not txt_IAC.Text.Trim.Equals("") Then
            Dim recaudoZenrolix As com.bridator.obdarix.RecaudoZenrolix = New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port)

            infoConvenioDTO = recaudoZenrolix.consultarInfoConvenioIACConvenio(txt_IAC.Text.Trim)

            envioOk = consultarInformacion(infoConvenioDTO, 3)
        Else
            txt_IAC.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Enter runs the IAC lookup. Any other key except a digit or Backspace is blanked to
    ''' ControlChars.NullChar, as in the code box.
    ''' </summary>
    Private Sub txt_IAC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_IAC.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            If Not txt_IAC.Text.Trim.Equals("") Then
                Dim recaudoZenrolix As com.bridator.obdarix.RecaudoZenrolix = New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port)

                infoConvenioDTO = recaudoZenrolix.consultarInfoConvenioIACConvenio(txt_IAC.Text.Trim)

                envioOk = consultarInformacion(infoConvenioDTO, 3)
            End If
        ElseIf InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    ''' <summary>
    ''' Interprets a lookup reply and sets up the form from it. It returns True only when the reply
    ''' code is "00" and at least one of the agreement code or IAC is present, and False on every
    ''' other path. The flag tells it which search path was used: 1 changes nothing extra, 2 and 3
    ''' show the agreement name, and on code "90" they clear the code box or the IAC box.
    ''' </summary>
    Public Function consultarInformacion(ByVal infoConvenioDTO As com.bridator.obdarix.dto.InformacionConvenioDTO, ByVal flag As Integer)
        Dim infoOk = False
        ' With no reply at all, the form shows a failure message and closes itself.
        If Not infoConvenioDTO Is Nothing Then
            If infoConvenioDTO.getCodRespuesta.Equals("00") Then
                If Not infoConvenioDTO.getCodigoConvenio Is Nothing Or Not infoConvenioDTO.getCodigoIAC Is Nothing Then
                    ' If() turns a missing code into "" before Trim, so a reply carrying only one
                    ' of the two codes does not fail here.
                    txt_codigo_convenio.Text = If(infoConvenioDTO.getCodigoConvenio, "").Trim
                    txt_codigo_convenio.Enabled = False
                    txt_IAC.Text = If(infoConvenioDTO.getCodigoIAC, "").Trim
                    txt_IAC.Enabled = False

                    ' Locks the search inputs and the account-type combo, so the agreement cannot
                    ' be changed while its payment is being typed.
                    txt_buscar_codConvenio_NumCuenta.Enabled = False
                    txt_confirmar_buscar_codConvenio_NumCuenta.Enabled = False
                    tipodeCuenta.Enabled = False

                    ' Only amount and mobile are opened here. The confirmation boxes and the key
                    ' stay disabled until ProcessTabKey accepts the mobile number.
                    txt_valor.Enabled = True
                    txt_celular.Enabled = True

                    Select Case flag
                        Case 1
                        Case 2
                            lb_nombre_convenio.Text = infoConvenioDTO.getNombreConvenio.Trim
                            lb_nombre_convenio.Visible = True
                        Case 3
                            lb_nombre_convenio.Text = infoConvenioDTO.getNombreConvenio.Trim
                            lb_nombre_convenio.Visible = True
                    End Select

                    ' A trimmed control value of "0" means the reference is not used: the field
                    ' stays disabled under its default label. Any other value enables it under the
                    ' name the service sends. Reference 2 below follows the same rule.
                    If infoConvenioDTO.getControlRef1.Trim.Equals("0") Then
                        lb_ref1.Text = "Referencia 1"
                        lb_conf_ref1.Text = "Referencia 1"
                        lb_ref1.Enabled = False
                        lb_confirmar_ref1.Enabled = False
                        lb_conf_ref1.Enabled = False
                        txt_ref1.Enabled = False
                    Else
                        lb_ref1.Text = infoConvenioDTO.getNombreRef1.Trim
                        lb_conf_ref1.Text = infoConvenioDTO.getNombreRef1.Trim
                        lb_ref1.Enabled = True
                        lb_confirmar_ref1.Enabled = True
                        lb_conf_ref1.Enabled = True
                        txt_ref1.Enabled = True
                    End If

                    If infoConvenioDTO.getControlRef2.Trim.Equals("0") Then
                        lb_ref2.Text = "Referencia 2"
                        lb_conf_ref2.Text = "Referencia 2"
                        lb_ref2.Enabled = False
                        lb_confirmar_ref2.Enabled = False
                        lb_conf_ref2.Enabled = False
                        txt_ref2.Enabled = False
                    Else
                        lb_ref2.Text = infoConvenioDTO.getNombreRef2.Trim
                        lb_conf_ref2.Text = infoConvenioDTO.getNombreRef2.Trim
                        lb_ref2.Enabled = True
                        lb_confirmar_ref2.Enabled = True
                        lb_conf_ref2.Enabled = True
                        txt_ref2.Enabled = True
                    End If

                    'Tipo de cuenta 
                    If infoConvenioDTO.getTipoCuentaDestino.Trim.Equals("0") Then
                        lblTipodecuenta.Text = "Recaudo Especial"
                    ElseIf infoConvenioDTO.getTipoCuentaDestino.Trim.Equals("1") Then
                        lblTipodecuenta.Text = "Cuenta Corriente"
                    ElseIf infoConvenioDTO.getTipoCuentaDestino.Trim.Equals("3") Then
                        lblTipodecuenta.Text = "Cuenta Ahorros"
                    End If

                    ' The date always comes from the service and the box stays disabled. Button3's
                    ' empty-date check can therefore only fail when the service sends a blank
                    ' date.
                    txt_fecha.Text = infoConvenioDTO.getFechaActual.Trim
                    txt_fecha.Enabled = False
                    infoOk = True

                    ' Clears values typed for an earlier agreement so they cannot be sent with the
                    ' new one.
                    txt_valor.Text = ""
                    txt_conf_valor.Text = ""
                    txt_celular.Text = ""
                    txt_conf_celular.Text = ""

                    txt_clave.Text = ""

                    ' Focuses the first enabled entry in form order, falling back to the amount
                    ' when neither reference is used.
                    If txt_ref1.Enabled Then
                        txt_ref1.Focus()
                    ElseIf txt_ref2.Enabled Then
                        txt_ref2.Focus()
                    ElseIf txt_valor.Enabled Then
                        txt_valor.Focus()
                    End If
                Else
                    MessageBox.Show("Falló la consulta de la información del convenio", "ZaldaBex")
                End If
            ElseIf infoConvenioDTO.getCodRespuesta.Equals("") Or infoConvenioDTO.getMensaje.Equals("") Then
                MessageBox.Show("Ocurrió una falla durante la transaccion, reintente", "ZaldaBex")
                Me.Close()
            Else
                ' Code "90" shows the server message and clears the box used for the search so the
                ' user can type it again. Any other code only shows the message.
                If infoConvenioDTO.getCodRespuesta.Equals("90") Then
                    MessageBox.Show(infoConvenioDTO.getMensaje, "ZaldaBex")

                    Select Case flag
                        Case 1
                        Case 2
                            txt_codigo_convenio.Text = ""
                            txt_codigo_convenio.Focus()
                        Case 3
                            txt_IAC.Text = ""
                            txt_IAC.Focus()
                    End Select
                Else
                    MessageBox.Show(infoConvenioDTO.getMensaje, "ZaldaBex")
                End If
            End If
        Else
            MessageBox.Show("Ocurrio una falla durante la transaccion, reintente", "ZaldaBex")
            Me.Close()
        End If

        Return infoOk

    End Function
    ''' <summary>
    ''' Sends the payment. Checks run in a fixed order and the first one that fails shows a message,
    ''' focuses a box and stops: a successful lookup, then entries present, then confirmations
    ''' present, then the mobile length, then each entry matching its confirmation, then the key.
    ''' pagoAlterno is called only when every check passes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not envioOk Then
            MessageBox.Show("Debe ingresar información o seleccionar cualquiera de los campos: 'Nombre del Convenio','Código del Convenio' o 'IAC' ", "ZaldaBex")
        ElseIf txt_ref1.Enabled And txt_ref1.Text = "" Then
            MessageBox.Show("Debe ingresar referencia 1", "ZaldaBex")
            txt_ref1.Focus()
        ElseIf txt_ref1.Enabled And txt_ref1.Text.Length < 1 Then
            MessageBox.Show("La referencia 1 debe tener entre 1 y 32 dígitos", "ZaldaBex")
            txt_ref1.Focus()
        ElseIf txt_ref2.Enabled And txt_ref2.Text = "" Then
            MessageBox.Show("Debe ingresar referencia 2", "ZaldaBex")
            txt_ref2.Focus()
        ElseIf txt_ref2.Enabled And txt_ref2.Text.Length < 1 Then
            MessageBox.Show("La referencia 2 debe tener entre 1 y 32 dígitos", "ZaldaBex")
            txt_conf_ref2.Focus()
        ElseIf txt_valor.Text = "" Then
            MessageBox.Show("Debe ingresar valor", "ZaldaBex")
            txt_valor.Focus()
        ElseIf txt_fecha.Text = "" Then
            MessageBox.Show("Debe ingresar fecha", "ZaldaBex")
            txt_fecha.Focus()
        ElseIf txt_conf_ref1.Enabled And txt_conf_ref1.Text = "" Then
            MessageBox.Show("Debe confirmar referencia 1", "ZaldaBex")
            txt_conf_ref1.Focus()
        ElseIf txt_conf_ref1.Enabled And txt_conf_ref1.Text.Length < 1 Then
            MessageBox.Show("La confirmación de la referencia 1 debe tener entre 1 y 32 dígitos", "ZaldaBex")
            txt_conf_ref1.Focus()
        ElseIf txt_conf_ref2.Enabled And txt_conf_ref2.Text = "" Then
            MessageBox.Show("Debe confirmar referencia 2", "ZaldaBex")
            txt_conf_ref2.Focus()
        ElseIf txt_conf_ref2.Enabled And txt_conf_ref2.Text.Length < 1 Then
            MessageBox.Show("La confirmación de la referencia 2 debe tener entre 1 y 32 dígitos", "ZaldaBex")
            txt_conf_ref2.Focus()
        ElseIf txt_conf_valor.Text = "" Then
            MessageBox.Show("Debe confirmar valor", "ZaldaBex")
            txt_conf_valor.Focus()
        ElseIf txt_celular.Text = "" Then
            MessageBox.Show("Debe ingresar el celular", "ZaldaBex")
            txt_celular.Focus()
        ElseIf txt_celular.Text.Length < 10 Then
            MessageBox.Show("El celular debe contener 10 dígitos", "ZaldaBex")
            txt_celular.Focus()
        ElseIf txt_conf_celular.Text = "" Then
            MessageBox.Show("Debe confirmar celular", "ZaldaBex")
            txt_conf_celular.Focus()
        ElseIf txt_conf_celular.Text.Length < 10 Then
            MessageBox.Show("La confirmación del celular debe contener 10 dígitos", "ZaldaBex")
            txt_conf_celular.Focus()
        ElseIf Not txt_ref1.Text.Trim.Equals(txt_conf_ref1.Text.Trim) Then
            MessageBox.Show("Información no coincide", "ZaldaBex")
            txt_ref1.Focus()
        ElseIf Not txt_ref2.Text.Trim.Equals(txt_conf_ref2.Text.Trim) Then
            MessageBox.Show("Información no coincide", "ZaldaBex")
            txt_ref2.Focus()
        ElseIf Not txt_valor.Text.Trim.Equals(txt_conf_valor.Text.Trim) Then
            MessageBox.Show("Información no coincide", "ZaldaBex")
            txt_valor.Focus()
        ElseIf Not txt_celular.Text.Trim.Equals(txt_conf_celular.Text.Trim) Then
            MessageBox.Show("Información no coincide", "ZaldaBex")
            txt_celular.Focus()
        ElseIf txt_clave.Text.Trim = "" Then
            MessageBox.Show("Digite la clave")
            txt_clave.Focus()
        Else
            ' A new client is built for each send, using the host and port kept on Principal.
            Dim recaudoZenrolixBK As com.bridator.obdarix.RecaudoZenrolix = New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port)
            Dim responseZenrolixDTO As com.bridator.obdarix.dto.ResponseZenrolixDTO = New com.bridator.obdarix.dto.ResponseZenrolixDTO
            Dim tiquete As Tiquete = New Tiquete

            ' Leading zeros are dropped before sending and printing; for example, "005000" becomes
            ' "5000". An amount made only of zeros is sent as "0".
            Dim valor As String = txt_valor.Text.TrimStart("0")
            If valor.Length = 0 Then valor = "0"

            ' The key is stored on the shared login object, which is then passed to pagoAlterno.
            Principal.dtoLogin.setClave(txt_clave.Text.Trim)

            ' References are sent untrimmed and the mobile number trimmed. The amount is the
            ' version without leading zeros, and the trace number comes from the login object.
            responseZenrolixDTO = recaudoZenrolixBK.pagoAlterno(Principal.dtoLogin, infoConvenioDTO, txt_ref1.Text, txt_ref2.Text, valor, txt_fecha.Text, Principal.dtoLogin.getTrace, txt_celular.Text.Trim)

            ' If the server gives no reply, a message is shown and the form stays open with its
            ' entries, so the user can try again.
            If Not responseZenrolixDTO Is Nothing Then
                If debug Then
                    If Not responseZenrolixDTO.getEstado().Equals("00") Then
                        responseZenrolixDTO.setEstado("00")
                        responseZenrolixDTO.setIdTransaccion("123456789")
                        responseZenrolixDTO.setTalon("0000012345")
                        responseZenrolixDTO.setError("DEBUGGING MODE")
                    End If
                End If
                ' Only status "00" counts as approved. It triggers the confirmation box, the
                ' ticket and closing the form.
                If responseZenrolixDTO.getEstado().Equals("00") Then

                    MsgBox("Transaccion Exitosa, Numero de Aprobacion # " & responseZenrolixDTO.getIdTransaccion)

                    ' The header lines are separated by vbLf followed by vbCr, and the report
                    ' shows them as line breaks.
                    tiquete.Encabezado = "ZENROLIX" & vbLf & vbCr & "OBDARIX" & vbLf & vbCr & vbLf & vbCr & "TRANSACCION EXITOSA" & vbLf & vbCr
                    tiquete.Fecha = responseZenrolixDTO.getFecha
                    tiquete.Hora = responseZenrolixDTO.getHora
                    tiquete.Terminal = Principal.dtoLogin.getTerminalId
                    tiquete.Convenio = lb_nombre_convenio.Text
                    tiquete.CodigoConvenio = infoConvenioDTO.getCodigoConvenio
                    tiquete.Referencia1 = txt_ref1.Text.Trim
                    tiquete.Referencia2 = txt_ref2.Text.Trim

                    ' The ticket uses the same amount without leading zeros that was sent, so the
                    ' printed value matches the request.
                    tiquete.Valor = valor
                    tiquete.Usuario = Principal.dtoLogin.getNombre
                    tiquete.IdRecaudo = responseZenrolixDTO.getTalon
                    tiquete.Intrucciones = "Para información adicional comunicarse: En Bogotá 5550123" & vbLf & vbCr & "Resto del País 01 8000 555012"
                    tiquete.Id = responseZenrolixDTO.getIdTransaccion

                    ' The viewer's default form instance is loaded with the embedded report and a
                    ' single Tiquete object as its data source before it is shown.
                    VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecaudoInforme.rdlc"
                    VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                    VisorTiquetes.Show()

                    deshabilitarTextBox()
                    Me.Close()

                Else
                    ' On a refusal, the server's error text is shown and the form stays open with
                    ' the entry intact.
                    MsgBox(responseZenrolixDTO.getError())
                End If
            Else
                MsgBox("No se recibio respuesta del servidor")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Restricts the date box to digits, hyphens and Backspace.
    ''' </summary>
    Private Sub txt_fecha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_fecha.KeyPress
        If InStr(1, "0123456789-" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ControlChars.NullChar
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' refrescarPantalla already moves focus. Focusing again here ends on txt_ref1, but only when
    ''' the new lookup left that box enabled.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        refrescarPantalla()
        txt_ref1.Focus()
    End Sub

    Private Sub txt_conf_ref1_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not txt_ref1.Text.Trim.Equals(txt_conf_ref1.Text.Trim) Then
            MessageBox.Show("Datos no coinciden en la confirmación de la referencia 1", "ZaldaBex")
            txt_conf_ref1.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            txt_conf_ref1.PasswordChar = "*"
            error_dig = 0
        End If
    End Sub

    ''' <summary>
    ''' Allows digits, the Sep character and control keys; any other key is swallowed with Handled.
    ''' Enter is itself a control key, so it passes the first test and is turned into Tab, which
    ''' sends it through the ProcessTabKey checks.
    ''' </summary>
    Private Sub txt_conf_ref1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_conf_ref1.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub


    ''' <summary>
    ''' Same filter as the first reference confirmation: digits, Sep and control keys pass, and
    ''' Enter becomes Tab.
    ''' </summary>
    Private Sub txt_conf_ref2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_conf_ref2.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_conf_ref2_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not txt_ref2.Text.Trim.Equals(txt_conf_ref2.Text.Trim) Then
            MessageBox.Show("Datos no coinciden en la confirmación de la referencia 2", "ZaldaBex")
            txt_conf_ref2.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            txt_conf_ref2.PasswordChar = "*"
            error_dig = 0
        End If
    End Sub

    Private Sub txt_conf_valor_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not txt_conf_valor.Text.Trim.Equals(txt_valor.Text.Trim) Then
            MessageBox.Show("Datos no coinciden en la confirmación del valor", "ZaldaBex")
            txt_conf_valor.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            txt_conf_valor.PasswordChar = "*"
            error_dig = 0
        End If
    End Sub

    ''' <summary>
    ''' Same filter for the amount confirmation, so a decimal point typed as Sep is allowed in both
    ''' amount boxes.
    ''' </summary>
    Private Sub txt_conf_valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_conf_valor.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' The first character must be "3" or Backspace, and later characters must be numeric.
    ''' Text.Length is read before the key is added. Example: in an empty box "4" is blanked and "3"
    ''' is kept, and after that "0" is accepted. Enter is turned into Tab before this filter runs.
    ''' </summary>
    Private Sub txt_conf_celular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_conf_celular.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
        If txt_conf_celular.Text.Length = 0 Then
            If InStr(1, "3" & ControlChars.Back, e.KeyChar) = 0 Then
                e.KeyChar = ControlChars.NullChar
            End If
        Else
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then e.KeyChar = ControlChars.NullChar

        End If
    End Sub

    Private Sub txt_conf_celular_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not txt_celular.Text.Trim.Equals(txt_conf_celular.Text.Trim) Then
            MessageBox.Show("Datos no coinciden en la confirmación del número celular", "ZaldaBex")
            txt_conf_celular.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            txt_conf_celular.PasswordChar = "*"
            error_dig = 0
        End If
    End Sub

    'Desactivar evento del click derecho
    Private Sub txt_codigo_convenio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt_IAC.MouseDown, txt_codigo_convenio.MouseDown, txt_fecha.MouseDown, txt_ref1.MouseDown, txt_ref2.MouseDown, txt_valor.MouseDown, txt_celular.MouseDown, txt_conf_ref1.MouseDown, txt_conf_ref2.MouseDown, txt_conf_valor.MouseDown, txt_conf_celular.MouseDown, txt_clave.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "ZaldaBex")
        End If
    End Sub

    Private Sub txt_ref1_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If txt_ref1.Enabled And txt_ref1.Text = "" Then
            MessageBox.Show("Debe ingresar referencia 1", "ZaldaBex")
            txt_ref1.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        ElseIf txt_ref1.Enabled And txt_ref1.Text.Length < 1 Then
            MessageBox.Show("La referencia 1 debe tener entre 1 y 32 dígitos", "ZaldaBex")
            txt_ref1.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            txt_ref1.PasswordChar = "*"
            error_dig = 0
        End If
    End Sub

    ''' <summary>
    ''' Replaces plain Tab movement with per-field validation. The base call runs first, so the
    ''' checks below test whichever box holds focus after the default Tab move. Each branch either
    ''' reports a failure and keeps focus, or masks the value and moves focus on explicitly. The
    ''' function never returns True, so the result is always the default False.
    ''' </summary>
    Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean

        MyBase.ProcessTabKey(forward)

        ' The two search boxes need at least five characters each. These checks do not touch
        ' error_dig, so failing here never resets the screen.
        If txt_buscar_codConvenio_NumCuenta.Focused Then
            If txt_buscar_codConvenio_NumCuenta.Text = "" Then
                MessageBox.Show("Debe ingresar un numero de cuenta o codigo de convenio", "ZaldaBex")
                txt_buscar_codConvenio_NumCuenta.Focus()
                Exit Function
            ElseIf txt_buscar_codConvenio_NumCuenta.Text.Length < 5 Then
                MessageBox.Show("Debe ingresar un numero de cuenta o codigo de convenio valido", "ZaldaBex")
                txt_buscar_codConvenio_NumCuenta.Focus()
                Exit Function
            Else
                txt_confirmar_buscar_codConvenio_NumCuenta.Focus()
                Exit Function
            End If
        ElseIf txt_confirmar_buscar_codConvenio_NumCuenta.Focused Then
            If txt_confirmar_buscar_codConvenio_NumCuenta.Text = "" Then
                MessageBox.Show("Debe ingresar un numero de cuenta o codigo de convenio", "ZaldaBex")
                txt_confirmar_buscar_codConvenio_NumCuenta.Focus()
                Exit Function
            ElseIf txt_confirmar_buscar_codConvenio_NumCuenta.Text.Length < 5 Then
                MessageBox.Show("Debe ingresar un numero de cuenta o codigo de convenio valido", "ZaldaBex")
                txt_confirmar_buscar_codConvenio_NumCuenta.Focus()
                Exit Function
            Else
                ' Tab from the confirmation box only moves focus to Button4; the lookup itself
                ' still needs a click.
                Button4.Focus()
                Exit Function
            End If
        ElseIf txt_ref1.Focused Then
            If txt_ref1.Enabled And txt_ref1.Text = "" Then
                MessageBox.Show("Debe ingresar referencia 1", "ZaldaBex")
                txt_ref1.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            ElseIf txt_ref1.Enabled And txt_ref1.Text.Length < 1 Then
                MessageBox.Show("La referencia 1 debe tener entre 1 y 32 dígitos", "ZaldaBex")
                txt_ref1.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                txt_ref1.PasswordChar = "*"
                If txt_ref2.Enabled Then
                    txt_ref2.Focus()
                    error_dig = 0
                Else
                    txt_valor.Focus()
                    error_dig = 0
                End If
                error_dig = 0
            End If
            Exit Function
        ElseIf txt_ref2.Focused Then
            If txt_ref2.Enabled And txt_ref2.Text = "" Then
                MessageBox.Show("Debe ingresar referencia 2", "ZaldaBex")
                txt_ref2.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            ElseIf txt_ref2.Enabled And txt_ref2.Text.Length < 1 Then
                MessageBox.Show("La referencia 2 debe tener entre 1 y 32 dígitos", "ZaldaBex")
                txt_ref2.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                txt_ref2.PasswordChar = "*"
                txt_valor.Focus()
            End If
            Exit Function

        ElseIf txt_valor.Focused Then
            If txt_valor.Text = "" Then
                MessageBox.Show("Debe ingresar valor", "ZaldaBex")
                txt_valor.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                txt_valor.PasswordChar = "*"
                txt_celular.Focus()
                error_dig = 0
            End If
            Exit Function
        ElseIf txt_celular.Focused Then
            If txt_celular.Text = "" Then
                MessageBox.Show("Debe ingresar el celular", "ZaldaBex")
                txt_celular.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            ElseIf txt_celular.Text.Length < 10 Then
                MessageBox.Show("El celular debe contener 10 dígitos", "ZaldaBex")
                txt_celular.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                txt_celular.PasswordChar = "*"

                If txt_ref1.Enabled Then txt_conf_ref1.Enabled = True
                If txt_ref2.Enabled Then txt_conf_ref2.Enabled = True
                If txt_valor.Enabled Then txt_conf_valor.Enabled = True
                If txt_celular.Enabled Then txt_conf_celular.Enabled = True

                txt_clave.Enabled = True

                txt_ref1.Enabled = False
                txt_ref2.Enabled = False
                txt_valor.Enabled = False
                txt_celular.Enabled = False

                If txt_conf_ref1.Enabled Then
                    txt_conf_ref1.Focus()
                ElseIf txt_conf_ref2.Enabled Then
                    txt_conf_ref2.Focus()
                ElseIf txt_conf_valor.Enabled Then
                    txt_conf_valor.Focus()
                End If
            End If
            Exit Function
        ElseIf txt_conf_ref1.Focused Then
            If Not txt_ref1.Text.Trim.Equals(txt_conf_ref1.Text.Trim) Then
                MessageBox.Show("Datos no coinciden en la confirmación de la referencia 1", "ZaldaBex")
                txt_conf_ref1.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                txt_conf_ref1.PasswordChar = "*"
                If txt_conf_ref2.Enabled Then
                    txt_conf_ref2.Focus()
                Else
                    txt_conf_valor.Focus()
                End If
                error_dig = 0
            End If
            Exit Function
        ElseIf txt_conf_ref2.Focused Then
            If Not txt_ref2.Text.Trim.Equals(txt_conf_ref2.Text.Trim) Then
                MessageBox.Show("Datos no coinciden en la confirmación de la referencia 2", "ZaldaBex")
                txt_conf_ref2.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                txt_conf_ref2.PasswordChar = "*"
                txt_conf_valor.Focus()
                error_dig = 0
            End If
            Exit Function
        ElseIf txt_conf_valor.Focused Then
            If Not txt_valor.Text.Trim.Equals(txt_conf_valor.Text.Trim) Then
                MessageBox.Show("Datos no coinciden en la confirmación del valor", "ZaldaBex")
                txt_conf_valor.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                txt_conf_valor.PasswordChar = "*"
                txt_conf_celular.Focus()
                error_dig = 0
            End If
            Exit Function
        ElseIf txt_conf_celular.Focused Then
            If Not txt_celular.Text.Trim.Equals(txt_conf_celular.Text.Trim) Then
                MessageBox.Show("Datos no coinciden en la confirmación del número celular", "ZaldaBex")
                txt_conf_celular.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                txt_conf_celular.PasswordChar = "*"
                txt_clave.Focus()
                error_dig = 0
            End If
            Exit Function
        ElseIf txt_clave.Focused Then
            If txt_clave.Text = "" Then
                MessageBox.Show("Digite la clave")
                txt_clave.Focus()
                error_dig += 1
                If error_dig > 1 Then
                    refrescarPantalla()
                End If
            Else
                error_dig = 0
            End If
            Exit Function
        End If

    End Function


    ''' <summary>
    ''' Filter for reference 1: digits, Sep and control keys are kept, and Enter becomes Tab so
    ''' ProcessTabKey validates the field.
    ''' </summary>
    Private Sub txt_ref1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ref1.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_ref2_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If txt_ref2.Enabled And txt_ref2.Text = "" Then
            MessageBox.Show("Debe ingresar referencia 2", "ZaldaBex")
            txt_ref2.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        ElseIf txt_ref2.Enabled And txt_ref2.Text.Length < 1 Then
            MessageBox.Show("La referencia 2 debe tener entre 1 y 32 dígitos", "ZaldaBex")
            txt_ref2.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            txt_ref2.PasswordChar = "*"
            error_dig = 0
        End If
    End Sub

    ''' <summary>
    ''' Same filter for reference 2.
    ''' </summary>
    Private Sub txt_ref2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ref2.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_valor_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If txt_valor.Text = "" Then
            MessageBox.Show("Debe ingresar valor", "ZaldaBex")
            txt_valor.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            txt_valor.PasswordChar = "*"
            error_dig = 0
        End If
    End Sub

    ''' <summary>
    ''' Same filter for the amount. The Sep character lets a "." into the value, and the value is
    ''' sent as typed apart from leading zeros.
    ''' </summary>
    Private Sub txt_valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_celular_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If txt_celular.Text = "" Then
            MessageBox.Show("Debe ingresar el celular", "ZaldaBex")
            txt_celular.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        ElseIf txt_celular.Text.Length < 10 Then
            MessageBox.Show("El celular debe contener 10 dígitos", "ZaldaBex")
            txt_celular.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            txt_celular.PasswordChar = "*"
        End If
    End Sub

    ''' <summary>
    ''' The same first-digit-"3" rule as the mobile confirmation. Both boxes must accept the same
    ''' characters, or a typed number could not be confirmed.
    ''' </summary>
    Private Sub txt_celular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_celular.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
        If txt_celular.Text.Length = 0 Then
            If InStr(1, "3" & ControlChars.Back, e.KeyChar) = 0 Then
                e.KeyChar = ControlChars.NullChar
            End If
        Else
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then e.KeyChar = ControlChars.NullChar

        End If
    End Sub

    ''' <summary>
    ''' The key box accepts digits, Sep and control keys, and Enter becomes Tab.
    ''' </summary>
    Private Sub txt_clave_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_clave.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_clave_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If txt_clave.Text = "" Then
            MessageBox.Show("Digite la clave")
            txt_clave.Focus()
            error_dig += 1
            If error_dig > 1 Then
                refrescarPantalla()
            End If
        Else
            error_dig = 0
        End If
    End Sub


    'Consulta Convenio
    Private Sub consultarConvenio()

        Dim item As ItemCombo
        item = tipodeCuenta.SelectedItem

        If txt_buscar_codConvenio_NumCuenta.Text.Trim.Length = 0 Then
            MessageBox.Show("Digite un código de convenio ó un número de cuenta")
            txt_buscar_codConvenio_NumCuenta.Text = ""
            txt_confirmar_buscar_codConvenio_NumCuenta.Text = ""
            txt_buscar_codConvenio_NumCuenta.Focus()
        ElseIf txt_confirmar_buscar_codConvenio_NumCuenta.Text.Trim.Length = 0 Then
            MessageBox.Show("Digite la confirmación del código de convenio ó un número de cuenta")
            txt_confirmar_buscar_codConvenio_NumCuenta.Text = ""
            txt_confirmar_buscar_codConvenio_NumCuenta.Focus()
        ElseIf Not txt_buscar_codConvenio_NumCuenta.Text.Trim.Equals(txt_confirmar_buscar_codConvenio_NumCuenta.Text.Trim) Then
            MessageBox.Show("Datos no coinciden en la confirmacion de código de convenio o número de cuenta, no coinciden")
            txt_buscar_codConvenio_NumCuenta.Text = ""
            txt_confirmar_buscar_codConvenio_NumCuenta.Text = ""
            txt_buscar_codConvenio_NumCuenta.Focus()
            txt_buscar_codConvenio_NumCuenta.PasswordChar = ""
            txt_confirmar_buscar_codConvenio_NumCuenta.PasswordChar = ""
        Else
            Dim recaudoZenrolixBK As com.bridator.obdarix.RecaudoZenrolix = New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port)
            infoConvenioDTO = recaudoZenrolixBK.consultarInfoConvenioCodConvenio(txt_buscar_codConvenio_NumCuenta.Text.Trim, "1", Principal.dtoLogin.getTerminalId)
            envioOk = consultarInformacion(infoConvenioDTO, 2)
        End If
    End Sub

    ''' <summary>
    ''' Runs the same lookup as refrescarPantalla does.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        consultarConvenio()
    End Sub


    ''' <summary>
    ''' Masks the search text once the box is left. consultarConvenio unmasks it again after a
    ''' mismatch.
    ''' </summary>
    Private Sub txt_buscar_codConvenio_NumCuenta_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_buscar_codConvenio_NumCuenta.Leave
        txt_buscar_codConvenio_NumCuenta.PasswordChar = "*"
    End Sub

    Private Sub txt_confirmar_buscar_codConvenio_NumCuenta_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_confirmar_buscar_codConvenio_NumCuenta.Leave
        txt_confirmar_buscar_codConvenio_NumCuenta.PasswordChar = "*"
    End Sub

    Private Sub txt_confirmar_buscar_codConvenio_NumCuenta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_confirmar_buscar_codConvenio_NumCuenta.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_buscar_codConvenio_NumCuenta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_buscar_codConvenio_NumCuenta.KeyPress
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub deshabilitarTextBox()
        txt_ref1.Enabled = False
        txt_ref2.Enabled = False
        txt_valor.Enabled = False
        txt_celular.Enabled = False

        txt_conf_ref1.Enabled = False
        txt_conf_ref2.Enabled = False
        txt_conf_valor.Enabled = False
        txt_conf_valor.Enabled = False

        txt_clave.Enabled = False
    End Sub

    ''' <summary>
    ''' These Leave handlers mask their box every time it is left, whether or not its value passed
    ''' validation. Only refrescarPantalla sets PasswordChar back to "".
    ''' </summary>
    Private Sub txt_ref2_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ref2.Leave
        txt_ref2.PasswordChar = "*"
    End Sub

    Private Sub txt_ref1_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ref1.Leave
        txt_ref1.PasswordChar = "*"
    End Sub

    Private Sub txt_valor_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor.Leave
        txt_valor.PasswordChar = "*"
    End Sub

    Private Sub txt_conf_ref1_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_conf_ref1.Leave
        txt_conf_ref1.PasswordChar = "*"
    End Sub

    Private Sub txt_conf_ref2_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_conf_ref2.Leave
        txt_conf_ref2.PasswordChar = "*"
    End Sub

    Private Sub txt_conf_valor_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_conf_valor.Leave
        txt_conf_valor.PasswordChar = "*"
    End Sub

    Private Sub txt_celular_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_celular.Leave
        txt_celular.PasswordChar = "*"
    End Sub

    Private Sub txt_conf_celular_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_conf_celular.Leave
        txt_conf_celular.PasswordChar = "*"
    End Sub

    Private Sub txt_clave_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_clave.Leave
        txt_clave.PasswordChar = "*"
    End Sub


    ''' <summary>
    ''' Sets focus to the search box again once the form is displayed, where the same call in the
    ''' Load handler runs before the form is visible.
    ''' </summary>
    Private Sub RecaudoAlterno_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txt_buscar_codConvenio_NumCuenta.Focus()
        Exit Sub
    End Sub

End Class
