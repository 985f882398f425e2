' A Windows Forms screen for paying a bill under an agreement code. Each value (agreement code,
' reference 1, reference 2, amount, mobile number) is typed twice, and leaving the second box
' compares the trimmed pair: a mismatch clears and unmasks both boxes, and a match locks and masks
' them. Leaving the second agreement box also looks the agreement up on the server, using
' Principal's host, port and terminal ID, and keeps the result in recaudoInfo. The pay button
' rechecks every field, asks for confirmation and sends the payment. On status "00" it shows a
' ticket, sends an SMS and closes the form, so the lookup has to succeed before paying can work.
Imports com.bridator.obdarix.dto
Imports com.bridator.obdarix

Public Class Factura2


    ''' <summary>
    ''' Set by iacText2_Leave from the agreement lookup and passed unchanged to pagarWithIAC.
    ''' okPagar refuses to pay while it is Nothing, which covers the state before any lookup and a
    ''' lookup that returned Nothing.
    ''' </summary>
    Public recaudoInfo As RecaudoZenrolixDTO


    ''' <summary>
    ''' Shared by every numeric entry box. Digits and backspace reach the box. Enter is swallowed
    ''' and replaced by a Tab, so it moves focus to the next box and fires that box's Leave handler,
    ''' where the pairs are compared. Every other key is discarded.
    ''' </summary>
    Private Sub documentoText_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iacText.KeyPress, ref1Text.KeyPress, ref2Text.KeyPress, valorText.KeyPress, claveText.KeyPress, iacText2.KeyPress, ref1Text2.KeyPress, ref2Text2.KeyPress, valorText2.KeyPress, celularText.KeyPress, celularText2.KeyPress

        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            SendKeys.Send(Chr(Keys.Tab))
            e.Handled = True
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub iacText2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles iacText2.Leave
        ' Spaces at the ends are ignored, so "123 " and "123" count as equal. The lookup below
        ' runs only when the two boxes agree.
        If iacText.Text.Trim() <> iacText2.Text.Trim() Then
            MsgBox("Estos campos deben coincidir")
            iacText.Text = ""
            iacText2.Text = ""
            iacText.Focus()
            ' Both boxes are unmasked so the retyped code is visible. iacText_Leave masks the
            ' first box again when focus leaves it.
            iacText2.PasswordChar = ""
            iacText.PasswordChar = ""
            Exit Sub
        End If

        Dim recaudoControllerService As RecaudoZenrolix = New RecaudoZenrolix(Principal.host, Principal.port)

        ' The code must be exactly 13 characters after trimming. A 12 or 14 character code takes
        ' the final Else and gets the same reset as a failed lookup, without calling the server.
        If iacText.Text.Trim.Length = 13 Then

            Me.recaudoInfo = recaudoControllerService.consultarConvenioIAC(iacText.Text.Trim(), Principal.dtoLogin.getTerminalId())
            If Not Me.recaudoInfo Is Nothing Then

                ' A result whose agreement name is empty is treated like no result. recaudoInfo
                ' still keeps that object, but the boxes stay editable, so okPagar will still
                ' refuse to pay.
                If Me.recaudoInfo.getNombreConvenio().Length > 0 Then
                    convenioLabel.Text = Me.recaudoInfo.getNombreConvenio()
                    ' Locking both boxes marks a successful lookup. okPagar checks
                    ' iacText.ReadOnly for exactly this.
                    iacText.ReadOnly = True
                    iacText2.ReadOnly = True

                    iacText2.PasswordChar = "*"

                Else
                    iacText.Text = ""
                    iacText2.Text = ""
                    iacText.Focus()
                    iacText2.PasswordChar = ""
                    MsgBox("CONVENIO NO ENCONTRADO")
                End If
            Else
                iacText.Text = ""
                iacText2.Text = ""
                iacText.Focus()
                iacText2.PasswordChar = ""
                MsgBox("CONVENIO NO ENCONTRADO")
            End If
        Else
            iacText.Text = ""
            iacText2.Text = ""
            iacText.Focus()
            iacText2.PasswordChar = ""
            MsgBox("CONVENIO NO ENCONTRADO")
        End If


    End Sub

    Private Sub ref1Text2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ref1Text2.Leave
        ' Reference 1 pair. Two empty boxes count as a match and get locked here. okPagar
        ' separately requires reference 1 to be longer than 4 characters.
        If ref1Text.Text.Trim() <> ref1Text2.Text.Trim() Then
            MsgBox("Estos campos deben coincidir")
            ref1Text.Text = ""
            ref1Text2.Text = ""
            ref1Text.Focus()
            ref1Text.PasswordChar = ""
            ref1Text2.PasswordChar = ""
            ref1Text.ReadOnly = False
            ref1Text2.ReadOnly = False
        Else
            ref1Text.ReadOnly = True
            ref1Text2.ReadOnly = True
            ref1Text2.PasswordChar = "*"
        End If
    End Sub

    Private Sub ref2Text2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ref2Text2.Leave

        ' Reference 2 pair. Two empty boxes match, so this reference can be left blank: okPagar
        ' only checks that the pair is equal.
        If ref2Text.Text.Trim() <> ref2Text2.Text.Trim() Then
            MsgBox("Estos campos deben coincidir")
            ref2Text.Text = ""
            ref2Text2.Text = ""
            ref2Text.Focus()

            ref2Text.PasswordChar = ""
            ref2Text2.PasswordChar = ""
            ref2Text.ReadOnly = False
            ref2Text2.ReadOnly = False
        Else
            ref2Text.ReadOnly = True
            ref2Text2.ReadOnly = True
            ref2Text2.PasswordChar = "*"
        End If
    End Sub

    Private Sub valorText2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valorText2.Leave
        ' Amount pair. A match locks both boxes, so the confirmed amount cannot change before
        ' payment.
        If valorText.Text.Trim() <> valorText2.Text.Trim() Then
            MsgBox("Estos campos deben coincidir")
            valorText.Text = ""
            valorText2.Text = ""
            valorText.Focus()
            valorText.PasswordChar = ""
            valorText2.PasswordChar = ""
        Else
            valorText.ReadOnly = True
            valorText2.ReadOnly = True
            valorText2.PasswordChar = "*"
        End If
    End Sub

    ''' <summary>
    ''' Lengths are checked in this order: mobile exactly 10, agreement exactly 13,
    ''' reference 1 longer than 4 (so "1234" fails), amount at least 1 digit, merchant key at least
    ''' 5. The agreement must also have been looked up, and each reference and amount pair must match.
    ''' </summary>
    Private Sub okPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okPagar.Click
        ' The service client and the ticket object are created before any check. They are only
        ' used on the confirmed path.
        Dim bl As New RecaudoZenrolix(Principal.host, Principal.port)
        Dim packageS As Tiquete = New Tiquete
        ' Only the first mobile box is measured here. Its agreement with the second box is checked
        ' only in celularText2_Leave.
        If celularText.Text.Trim.Length() = 10 Then
            ' ReadOnly together with a non-Nothing recaudoInfo means iacText2_Leave found the
            ' agreement for this code.
            If Me.iacText.Text.Trim().Length = 13 AndAlso Me.iacText.ReadOnly AndAlso Not Me.recaudoInfo Is Nothing Then
                If Me.ref1Text.Text.Trim().Length > 4 AndAlso Me.ref1Text.Text.Trim() = Me.ref1Text2.Text.Trim() AndAlso Me.ref2Text.Text.Trim() = Me.ref2Text2.Text.Trim() Then
                    If Me.valorText.Text.Trim().Length >= 1 AndAlso Me.valorText.Text.Trim() = Me.valorText2.Text.Trim() Then
                        If Me.claveText.Text.Trim().Length >= 5 Then

                            ' The message shows the untrimmed reference and amount texts that are
                            ' sent to the server below.
                            Dim pagomsg As MsgBoxResult = MsgBox("Se realizará el pago de la Factura  " & Me.convenioLabel.Text & " Referencias " & ref1Text.Text & " - " & ref2Text.Text & " por el valor de $ " & valorText.Text & ", Esta seguro ? ", MsgBoxStyle.OkCancel, "Confirmacion de pago de Factura")
                            If pagomsg = MsgBoxResult.Ok Then

                                ' The sales key is written into the shared login object before the
                                ' call, and it stays there after this form closes.
                                Principal.dtoLogin.setClave(Me.claveText.Text.Trim())

                                ' References and amount go to the server as typed, without
                                ' trimming, and the mobile number goes trimmed. The trace value
                                ' comes from the login object.
                                Dim resp As ResponseZenrolixDTO = bl.pagarWithIAC(Principal.dtoLogin, Me.recaudoInfo, Me.ref1Text.Text, Me.ref2Text.Text, Me.valorText.Text, "00000000", Principal.dtoLogin.getTrace(), Me.celularText.Text.Trim())

                                If Not resp Is Nothing Then

                                    ' Only status "00" counts as success. Any other status shows
                                    ' the server's error text and leaves the form open with its
                                    ' values, so the payment can be tried again.
                                    If resp.getEstado.Equals("00") Then

                                        MsgBox("Transaccion Exitosa")

                                        ' ControlChars.Lf + ControlChars.Cr separates the lines of the ticket
                                        ' text.
                                        packageS.Encabezado = "RECAUDO DE FACTURAS" & ControlChars.Lf + ControlChars.Cr
                                        packageS.Intrucciones = ""
                                        packageS.Cuerpo = "PAGO EXITOSO" + ControlChars.Lf + ControlChars.Cr + _
                                                         "FECHA TRANSACCION: " & Date.Today & ControlChars.Lf + ControlChars.Cr + _
                                                         "HORA TRANSACCION: " + Date.Now.ToShortTimeString() + ControlChars.Lf + ControlChars.Cr + _
                                                         "TERMINAL: " + Principal.dtoLogin.getTerminalId() + ControlChars.Lf + ControlChars.Cr + _
                                                         ControlChars.Lf + ControlChars.Cr + _
                                                         Me.convenioLabel.Text + ControlChars.Lf + ControlChars.Cr + _
                                                         "CODIGO CONVENIO: " & iacText.Text + ControlChars.Lf + ControlChars.Cr + _
                                                         "Referencia 1 : " & ref1Text.Text + ControlChars.Lf + ControlChars.Cr + _
                                                         "Referencia 2 : " & ref2Text.Text + ControlChars.Lf + ControlChars.Cr + _
                                                         "Valor : $ " & valorText.Text

                                        packageS.Piedepagina = "Usuario de Venta: " & Principal.dtoLogin.getNombre() & ControlChars.Lf + ControlChars.Cr + _
                                                                "Para informcaión adicional comunicarse: " + ControlChars.Lf + ControlChars.Cr + _
                                                                "En Bogotá 5550100" + ControlChars.Lf + ControlChars.Cr + _
                                                                "Resto del País 01 8000 555010"
                                        ' The server's transaction ID becomes the ticket ID and is
                                        ' also put into the SMS text below.
                                        packageS.Id = resp.getIdTransaccion()

                                        ' The ticket is shown through the report viewer form. The
                                        ' embedded report is chosen first, then the ticket object
                                        ' is bound as its data source.
                                        VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.AceptacionDinero.rdlc"
                                        VisorTiquetes.TiqueteBindingSource.DataSource = packageS
                                        VisorTiquetes.Show()


                                        Dim bl2 As Comunes = New Comunes(Principal.host, Principal.port)
                                        ' The SMS goes to the trimmed mobile number after the
                                        ' ticket is shown. The transaction ID is passed again as
                                        ' the last argument.
                                        bl2.sendSMS(celularText.Text.Trim(), "TX OK No. " & resp.getIdTransaccion() & " en ObdaRix el " & Date.Today & " Pago de Factura " & convenioLabel.Text.Trim() & " Referencia: " & ref1Text.Text & " por $ " & valorText.Text, resp.getIdTransaccion())

                                        ' Closing here ends the flow, so a successful payment
                                        ' cannot be sent twice from the same form.
                                        Me.Close()
                                    Else
                                        MsgBox(resp.getError())
                                    End If

                                Else
                                    MsgBox("No se recibio respuesta del servidor")
                                End If


                            Else

                                ' Cancelling clears and unlocks every pair but leaves the sales
                                ' key, recaudoInfo and the agreement label as they were. Because
                                ' iacText becomes editable again, okPagar will not pay until a new
                                ' lookup succeeds.
                                MsgBox("Ha cancelado el pago de la factura")

                                iacText.Clear()
                                iacText2.Clear()
                                ref1Text.Clear()
                                ref1Text2.Clear()
                                ref2Text.Clear()
                                ref2Text2.Clear()
                                valorText.Clear()
                                valorText2.Clear()
                                celularText.Clear()
                                celularText2.Clear()

                                iacText.Focus()
                                iacText.ReadOnly = False
                                iacText2.ReadOnly = False
                                ref1Text.ReadOnly = False
                                ref1Text2.ReadOnly = False
                                ref2Text.ReadOnly = False
                                ref2Text2.ReadOnly = False
                                valorText.ReadOnly = False
                                valorText2.ReadOnly = False

                                celularText.ReadOnly = False
                                celularText2.ReadOnly = False


                                valorText2.PasswordChar = ""
                                valorText.PasswordChar = ""

                                celularText2.PasswordChar = ""
                                celularText.PasswordChar = ""

                                ref2Text2.PasswordChar = ""
                                ref2Text.PasswordChar = ""

                                ref1Text2.PasswordChar = ""
                                ref1Text.PasswordChar = ""

                                iacText2.PasswordChar = ""
                                iacText.PasswordChar = ""

                                Exit Sub

                            End If

                        Else
                            MsgBox("Debe ingresar su clave de venta")
                        End If
                    Else
                        MsgBox("Valor Incorrecto")
                    End If
                Else
                    MsgBox("Referencia 1 Incorrecta")
                End If

            Else
                MsgBox("Codigo de Convenio Incorrecto")
            End If

        Else
            MsgBox("Por favor debe indicar un numero de celular para enviar la confirmacion")
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without any server call.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub celularText2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles celularText2.Leave
        ' Mobile pair. A match locks both boxes. A mismatch clears both and moves focus back to
        ' the first box.
        If celularText.Text.Trim() <> celularText2.Text.Trim() Then
            MsgBox("Los Campos de Numero de Celular no coinciden")
            celularText.Clear()
            celularText2.Clear()
            celularText.Focus()
            celularText.PasswordChar = ""
            celularText2.PasswordChar = ""
        Else
            celularText.ReadOnly = True
            celularText2.ReadOnly = True
            celularText2.PasswordChar = "*"
        End If
    End Sub

    Private Sub iacText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles iacText.Leave
        ' The first box of each pair is masked as soon as focus leaves it. The pair handlers
        ' unmask it again on a mismatch.
        iacText.PasswordChar = "*"
    End Sub

    Private Sub ref1Text_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ref1Text.Leave
        ref1Text.PasswordChar = "*"
    End Sub

    Private Sub ref2Text_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ref2Text.Leave
        ref2Text.PasswordChar = "*"
    End Sub

    Private Sub valorText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valorText.Leave
        valorText.PasswordChar = "*"
    End Sub

    Private Sub celularText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles celularText.Leave
        celularText.PasswordChar = "*"
    End Sub

    Private Sub claveText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles claveText.TextChanged

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub convenioLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles convenioLabel.Click

    End Sub


    ''' <summary>
    ''' Every box starts empty and unmasked and the agreement name is blank. fechaTxt shows today's
    ''' date in the current culture format.
    ''' </summary>
    Private Sub Factura2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        iacText2.PasswordChar = ""
        iacText.PasswordChar = ""
        valorText.PasswordChar = ""
        valorText2.PasswordChar = ""
        ref1Text.PasswordChar = ""
        ref2Text.PasswordChar = ""
        ref1Text2.PasswordChar = ""
        ref2Text2.PasswordChar = ""

        celularText.PasswordChar = ""
        celularText2.PasswordChar = ""

        iacText2.Text = ""
        iacText.Text = ""
        valorText.Text = ""
        valorText2.Text = ""
        ref1Text.Text = ""
        ref2Text.Text = ""
        ref1Text2.Text = ""
        ref2Text2.Text = ""
        celularText.Text = ""
        celularText2.Text = ""
        claveText.Text = ""

        convenioLabel.Text = ""
        fechaTxt.Text = Date.Today
    End Sub

    Private Sub claveText_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles claveText.MouseDown, valorText.MouseDown, iacText.MouseDown, ref1Text.MouseDown, ref2Text.MouseDown, iacText2.MouseDown, ref1Text2.MouseDown, ref2Text2.MouseDown, valorText2.MouseDown, celularText.MouseDown, celularText2.MouseDown, fechaTxt.MouseDown
        ' A right click on any of these boxes shows a notice. Other mouse buttons have no effect
        ' here.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub
End Class
