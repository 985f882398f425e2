' Lets a user confirm a barcode bill payment described by a ConvenioCodigoBarrasDTO, enter the
' amount, a cellphone number and a key, and send it. The DTO given to the constructor is shared by
' every handler: Load fills the labels from it, valorText_Leave may write its valor, and
' confirmarBtn_Click reads it to build the payment request. Field handlers filter keystrokes and
' check each input when focus leaves it, and the confirm button checks the same rules again. After
' a payment attempt that returns an answer, this form and RecaudoCodigoBarras are both closed; on
' success a ticket report is shown first.
Imports com.bridator.obdarix
Imports com.bridator.obdarix.dto
Public Class ConfirmarRecaudoCodigoBarras

    Dim convenio As ConvenioCodigoBarrasDTO

    ''' <summary>
    ''' The DTO is stored before InitializeComponent so it is already set when the Load handler
    ''' reads it.
    ''' </summary>
    Public Sub New(ByVal cConvenioRequest As ConvenioCodigoBarrasDTO)

        convenio = cConvenioRequest

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ConfirmarRecaudoCodigoBarras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a DTO there is nothing to confirm, so the user gets an error and both this form
        ' and RecaudoCodigoBarras are closed.
        If convenio IsNot Nothing Then

            convenioLbl.Visible = True
            convenioValorLbl.Visible = True
            convenioValorLbl.Text = convenio.descripcion


            ' Each reference row is shown only when its value exists, so a bill with one reference
            ' shows a single row.
            If convenio.referencia1 IsNot Nothing Then
                referencia1Lbl.Visible = True
                referencia1ValorLbl.Visible = True
                referencia1ValorLbl.Text = convenio.referencia1
            End If

            If convenio.referencia2 IsNot Nothing Then
                referencia2Lbl.Visible = True
                referencia2ValorLbl.Visible = True
                referencia2ValorLbl.Text = convenio.referencia2
            End If

            fechaLbl.Visible = True
            fechaValorLbl.Visible = True
            fechaValorLbl.Text = convenio.fecha

            confirmarBtn.Visible = True

        Else
            MsgBox("Error cargando los datos de la aplicación")
            RecaudoCodigoBarras.Close()
            Me.Close()
        End If

        cancelarBtn.Visible = True
    End Sub

    Private Sub valorText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valorText.KeyPress
        ' Only digits, Tab, Enter and Backspace get through; any other key is marked handled and
        ' dropped. Enter is turned into Tab so the user moves to the next field with Enter.
        If (Char.IsDigit(e.KeyChar) Or e.KeyChar = vbTab Or e.KeyChar = ControlChars.Cr Or e.KeyChar = ControlChars.Back) Then
            If (e.KeyChar = ControlChars.Cr) Then
                SendKeys.Send("{TAB}")
            End If
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub claveText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles claveText.KeyPress
        If (Char.IsDigit(e.KeyChar) Or e.KeyChar = vbTab Or e.KeyChar = ControlChars.Cr Or e.KeyChar = ControlChars.Back) Then
            If (e.KeyChar = ControlChars.Cr) Then
                SendKeys.Send("{TAB}")
            End If
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub claveText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles claveText.Leave
        ' The key must have at least 5 characters after trimming; a shorter key is cleared and
        ' focus goes back to the field.
        If (claveText.Text.Trim.Length < 5) Then
            MsgBox("Su clave es demasiado corta")
            claveText.Focus()
            claveText.Clear()
            claveText.Refresh()
        End If
    End Sub

    Private Sub valorText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valorText.Leave
        If valorText.Text.Trim.Length > 0 Then

            ' When the bill already carries an amount, only its integer part is compared. For
            ' example, a valor of "15000.50" becomes 15000; a typed 15100 gives a difference of
            ' 100, which is rejected if the login's allowed difference is below 100.
            If convenio.valor IsNot Nothing Then
                Dim diferencia As Double = Math.Abs(Double.Parse(valorText.Text.Trim) - Double.Parse(convenio.valor.Split(".")(0)))
                If (diferencia > Principal.dtoLogin.getDiferenciaConfirmarValor()) Then
                    MsgBox("Valor capturado y valor confirmado no coinciden")
                    valorText.Refresh()
                    valorText.Focus()
                    valorText.Clear()
                End If


            Else
                ' Bills without an amount take the typed one with ".00" added, so "2500" becomes
                ' "2500.00". Once it is set, later Leave events compare against it through the
                ' branch above.
                convenio.valor = valorText.Text.Trim + ".00"
            End If
        Else
            MsgBox("Valor Incorrecto")
            valorText.Refresh()
            valorText.Focus()
            valorText.Clear()
        End If

    End Sub

    Private Sub celularText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles celularText.Leave
        ' A valid cellphone number starts with 3 and has exactly 10 characters, such as
        ' "3001234567". Otherwise the field is cleared and gets focus again.
        If Not celularText.Text.StartsWith("3") Then
            MsgBox("El numero de celular debe iniciar con el digito 3 ")
            celularText.Refresh()
            celularText.Clear()
            celularText.Focus()
        ElseIf celularText.Text.Length <> 10 Then
            MsgBox("El numero de celular debe contener 10 caracteres ")
            celularText.Refresh()
            celularText.Clear()
            celularText.Focus()
        End If

    End Sub

    Private Sub cancelarBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelarBtn.Click
        RecaudoCodigoBarras.Close()
        Me.Close()
    End Sub

    Private Sub confirmarBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confirmarBtn.Click
        ' Checks the same rules as the Leave handlers again, and also requires that convenio.valor
        ' has been set, before anything is sent.
        If convenio.valor Is Nothing OrElse claveText.Text.Trim.Length < 5 OrElse celularText.Text.Length <> 10 OrElse Not celularText.Text.StartsWith("3") Then
            MsgBox("Debe ingresar valor, celular y clave")
            Return
        End If
        ' The button is disabled so a second click cannot start another payment while the dialog
        ' or the service call is running. Each path that leaves the form open turns it back on.
        confirmarBtn.Enabled = False

        '--confirmamos que se haga la transaccion
        Dim dr As DialogResult
        Dim dc As DialogoConfirmacionRecaudoCodigoDeBarras


        ' The service is built with the host and port held on Principal.
        Dim servicio As New RecaudoZenrolix(Principal.host, Principal.port)

        Dim dtoRecaudo As RecaudoZenrolixDTO
        Dim respuesta As ResponseZenrolixDTO

        Dim tiquete As New Tiquete

        dc = New DialogoConfirmacionRecaudoCodigoDeBarras


        dc.lblFactura.Text = convenio.descripcion
        If convenio.referencia1 IsNot Nothing Then
            dc.lblReferencia1.Text = convenio.referencia1
            dc.lblReferencia1.Visible = True
            dc.Label1.Visible = True
        End If

        If convenio.referencia2 IsNot Nothing Then
            dc.lblReferencia2.Text = convenio.referencia2
            dc.lblReferencia2.Visible = True
            dc.Label4.Visible = True
        End If
        ' The dialog shows a summary built from the DTO, including the formatted amount, and the
        ' payment is only sent if the user answers OK.
        dc.lblValor.Text = convenio.ValorFormateado()

        dr = dc.ShowDialog

        If (dr = Windows.Forms.DialogResult.OK) Then
            dtoRecaudo = New RecaudoZenrolixDTO

            dtoRecaudo.setCodigoConvenio(convenio.codigoConvenio)
            dtoRecaudo.setCodigoEntidad(convenio.codigoEntidad)
            dtoRecaudo.setCodigoOficina(convenio.codigoOficina)
            dtoRecaudo.setCodigoIAC(convenio.IAC)
            dtoRecaudo.setTipoCuentaDestino(convenio.tipoCuentaDestino)
            dtoRecaudo.setNumeroCuentaDestino(convenio.cuentaDestino)
            dtoRecaudo.setTipoCuentaRecaudadora(convenio.tipoCuentaRecaudadora)
            dtoRecaudo.setNumeroCuentaRecaudadora(convenio.cuentaRecaudadora)
            dtoRecaudo.setNombreConvenio(convenio.descripcion)


            ' The key is stored on the shared login DTO, which is then passed to pagar along with
            ' the references, amount, date, trace and cellphone.
            Principal.dtoLogin.setClave(claveText.Text.Trim)

            '--hacemos la transaccion
            respuesta = servicio.pagar(Principal.dtoLogin, dtoRecaudo, convenio.referencia1, convenio.referencia2, convenio.valor, convenio.fecha, Principal.dtoLogin.getTrace(), celularText.Text)

            If (respuesta IsNot Nothing) Then
                ' A state of "00" is handled as success. Any other state shows the server's error
                ' text and closes both forms.
                If (respuesta.getEstado().Equals("00")) Then

                    MsgBox("Transaccion Exitosa")

                    ' The ticket header starts with the billing text from the login, followed by
                    ' fixed lines that are separated by line-feed plus carriage-return pairs.
                    tiquete.Encabezado = Principal.dtoLogin.getFacturacion
                    tiquete.Encabezado &= vbLf + vbCr + "ZENROLIX" + vbLf + vbCr + "OBDARIX" + vbLf + vbCr + vbLf + vbCr + "TRANSACCION EXITOSA" + vbLf + vbCr


                    tiquete.Fecha = respuesta.getFecha
                    tiquete.Hora = respuesta.getHora
                    tiquete.Terminal = Principal.dtoLogin.getTerminalId()
                    tiquete.Convenio = convenio.descripcion
                    tiquete.CodigoConvenio = convenio.IAC
                    tiquete.Referencia1 = convenio.referencia1
                    tiquete.Referencia2 = convenio.referencia2
                    tiquete.Valor = "$ " + convenio.valor
                    tiquete.Usuario = Principal.dtoLogin.getNombre
                    tiquete.IdRecaudo = respuesta.getTalon()
                    tiquete.Intrucciones = "Para información adicional comunicarse: En Bogotá 5550100" + vbLf + vbCr + "Resto del País 01 8000 555010"
                    tiquete.Id = respuesta.getIdTransaccion

                    ' The ticket is bound to the report embedded in the assembly and shown in the
                    ' viewer before the payment forms close.
                    VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecaudoInforme.rdlc"
                    VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                    VisorTiquetes.Show()
                    RecaudoCodigoBarras.Close()
                    Me.Close()

                Else
                    confirmarBtn.Enabled = True
                    MsgBox(respuesta.getError())
                    RecaudoCodigoBarras.Close()
                    Me.Close()
                End If
            Else
                ' When there is no response, this form stays open and the button is enabled again,
                ' so the user can try again.
                confirmarBtn.Enabled = True
                MsgBox("No se recibio respuesta del servidor")
            End If


        Else
            confirmarBtn.Enabled = True
        End If

    End Sub

    Private Sub celularText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles celularText.KeyPress
        ' Enter moves focus like Tab. After the first character, only digits and Backspace are
        ' kept, so the number can start only with 3.
        If (e.KeyChar = ControlChars.Cr) Then
            SendKeys.Send("{TAB}")
        ElseIf celularText.Text.Length = 0 Then  'Si es el primer código pedimos que sea 3
            ' The first character must be 3 or Backspace. Setting the key to ControlChars.NullChar discards it.
            If InStr(1, "3" + vbBack, e.KeyChar) = 0 Then
                e.KeyChar = ControlChars.NullChar
            End If
        ElseIf Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub
End Class
