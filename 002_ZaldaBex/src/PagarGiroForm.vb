' Looks up a postal money transfer by recipient document and PIN, shows recipient, sender and
' amount, then pays it with the cashier's sale key and opens a printable receipt. Button1_Click
' does the lookup and, on estado "00", stores idGiro and enables okPagar. okPagar_Click pays only
' when idGiro parses above zero, builds a Tiquete for VisorTiquetes, refreshes the cash-box labels
' on the Giros form, then clears the fields and closes. idGiro is the state the two handlers
' share, so a lookup must come before a payment.
Imports com.bridator.obdarix.dto

Public Class PagarGiroForm
    ''' <summary>
    ''' Id of the transfer found by the last lookup; "0" means none, and okPagar_Click pays nothing
    ''' unless the value is above zero.
    ''' </summary>
    Dim idGiro As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim giros As New com.bridator.obdarix.Giros(Principal.host, Principal.port)
        Dim resp As New ResponseGiroDTO

        ' Both inputs need at least 7 trimmed characters: the document through "> 6", the PIN
        ' through ">= 7".
        If documentoText.Text.Trim.Length > 6 Then
            If (pinText.Text.Trim.Length >= 7) Then
                ' Reset before the lookup so a result other than "00" leaves no earlier id in
                ' idGiro to pay.
                idGiro = "0"
                resp = giros.consultarGiro(documentoText.Text.Trim, pinText.Text.Trim)
                Try
                    ' Any exception while reading the response, such as a missing nested DTO, goes
                    ' to the Catch, which blanks the display and disables payment.
                    If resp.getEstado.Equals("00") Then
                        DestinatarioText.Text = resp.getDestinatario.getNombres
                        remitenteText.Text = resp.getRemitente.getNombres
                        valorPagarLbl.Text = resp.getValor
                        idGiro = resp.getIdGiro

                        okPagar.Enabled = True

                    End If
                    ' The server's message is shown whether or not the state was "00".
                    respuestaLbl.Text = resp.getError
                Catch ex As Exception
                    MsgBox("No se encontro el Giro")
                    DestinatarioText.Text = ""
                    remitenteText.Text = ""
                    valorPagarLbl.Text = "0.0"
                    idGiro = "0"
                    okPagar.Enabled = False
                End Try
            Else
                MsgBox("Debe Ingresar un numero de PIN valido")
                okPagar.Enabled = False
            End If
        Else
            MsgBox("Debe ingresar un numero de documento valido")
            okPagar.Enabled = False
        End If
    End Sub

    Private Sub FormSkin1_Load(sender As Object, e As EventArgs) Handles FormSkin1.Load

    End Sub

    Private Sub valorPagarLbl_Click(sender As Object, e As EventArgs) Handles valorPagarLbl.Click

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub okPagar_Click(sender As Object, e As EventArgs) Handles okPagar.Click

        ' The sale key must be more than 6 characters; claveText_KeyPress limits it to digits.
        If (claveText.Text.Trim.Length > 6) Then

            Try
                ' A non-numeric idGiro makes Int64.Parse throw into the outer Catch; "0" skips
                ' payment without any message.
                If Int64.Parse(idGiro) > 0 Then
                    Dim servicioGiros As New com.bridator.obdarix.Giros(Principal.host, Principal.port)


                    ' The key travels in the shared login DTO only for this call and is blanked
                    ' again after the response is handled.
                    Principal.dtoLogin.setClave(Me.claveText.Text.Trim)
                    Dim resp As ResponseGiroDTO = servicioGiros.pagaGiro(Principal.dtoLogin, idGiro, pinText.Text.Trim)
                    Try
                        MsgBox(resp.getError)
                        If resp.getEstado.Equals("00") Then

                            Dim tiquete As New Tiquete
                            tiquete.Encabezado = "PAGO DE GIRO POSTAL"
                            ' Each receipt line ends with Lf followed by Cr.
                            tiquete.Cuerpo = "DESTINATARIO: " & ControlChars.Lf & ControlChars.Cr & DestinatarioText.Text & ControlChars.Lf & ControlChars.Cr
                            tiquete.Cuerpo &= ("REMITENTE: " & ControlChars.Lf & ControlChars.Cr & remitenteText.Text & ControlChars.Lf & ControlChars.Cr)
                            tiquete.Cuerpo &= ("VALOR PAGADO : $ " & Me.valorPagarLbl.Text & ControlChars.Lf & ControlChars.Cr)
                            tiquete.Cuerpo &= ("ID PAGO : " & resp.getIdTransaccion() & ControlChars.Lf & ControlChars.Cr)

                            tiquete.Intrucciones = "RECIBO DE PAGO DE UN GIRO POSTAL. OBVILIA S.A. "

                            ' The receipt is the embedded report bound to this single Tiquete
                            ' through the viewer's binding source.
                            VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecargaInforme.rdlc"
                            VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                            VisorTiquetes.Show()

                            servicioGiros = New com.bridator.obdarix.Giros(Principal.host, Principal.port)
                            Dim caja As CajaDTO = servicioGiros.consultarCaja(Principal.dtoLogin)
                            ' Failures here are swallowed, so a refused cash-box query cannot
                            ' reach the outer Catch and report an already-made payment as failed.
                            Try
                                If caja.getEstado.Equals("00") Then
                                    If caja.isArmado Then
                                        Giros.armadoCaja.BackgroundImage = My.Resources.encrypted
                                    Else
                                        Giros.armadoCaja.BackgroundImage = My.Resources.decrypted
                                    End If
                                    ' If either value is not an integer, Int32.Parse throws and
                                    ' none of the three labels change, though the lock image is
                                    ' already set.
                                    Dim disponible As Integer = Int32.Parse(caja.getEfectivo)
                                    Dim limite As Integer = Int32.Parse(caja.getLimite)
                                    Giros.efectivoLbl.Text = disponible
                                    Giros.limiteLbl.Text = limite
                                    ' Shows limit minus cash, for example 500000 minus 120000
                                    ' gives 380000.
                                    Giros.disponibleLbl.Text = limite - disponible
                                End If
                            Catch ex As Exception

                            End Try

                        End If


                        ' Runs after any response that did not throw, paid or refused, so the form
                        ' is always cleared and closed and a new payment starts from a new lookup.
                        DestinatarioText.Text = ""
                        remitenteText.Text = ""
                        valorPagarLbl.Text = "0.0"
                        idGiro = "0"

                        Me.claveText.Text = ""
                        Principal.dtoLogin.setClave("")

                        okPagar.Enabled = False
                        respuestaLbl.Text = ""
                        Me.Close()
                    Catch ex As Exception
                        ' Reached when reading the payment response throws, for example if resp is
                        ' Nothing; this path does not blank the key held in the login DTO.
                        MsgBox("No se pudo realizar el pago del giro, por favor vuelva a intentarlo")
                        DestinatarioText.Text = ""
                        remitenteText.Text = ""
                        valorPagarLbl.Text = "0.0"
                        idGiro = "0"
                        okPagar.Enabled = False
                        respuestaLbl.Text = ""
                    End Try


                End If
            Catch ex As Exception
                MsgBox("Error al pagar el Giro, por favor consulte y vuelve a intentarlo")
                DestinatarioText.Text = ""
                remitenteText.Text = ""
                valorPagarLbl.Text = "0.0"
                idGiro = "0"
                okPagar.Enabled = False
                respuestaLbl.Text = ""
            End Try

        Else
            MsgBox("No ha ingresado su clave de venta")
        End If
    End Sub

    Private Sub documentoText_KeyPress(sender As Object, e As KeyPressEventArgs) Handles documentoText.KeyPress
        ' Only digits and backspace, ControlChars.Back, are accepted.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the document box, so the sale key can only be typed as digits.
    ''' </summary>
    Private Sub claveText_KeyPress(sender As Object, e As KeyPressEventArgs) Handles claveText.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves five text boxes; a right-click only shows a notice.
    ''' </summary>
    Private Sub claveText_MouseDown(sender As Object, e As MouseEventArgs) Handles remitenteText.MouseDown, pinText.MouseDown, documentoText.MouseDown, DestinatarioText.MouseDown, claveText.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub
End Class
