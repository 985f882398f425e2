' Runs a cash-return form. It collects an amount, a merchant key, a distributor user and a
' four-digit PIN, and KeyPress filters limit what can be typed into each box. Button3 checks the
' fields in a fixed order and asks for confirmation. It then sends the request through
' Prestamos.devolucion, using Principal's host, port and shared login DTO. On response "00" it
' fills a Tiquete, shows it in VisorTiquetes and closes.
Imports System.Threading.Thread
Public Class DevolucionEfectivo
    Dim valorInt As Double
    Dim valorStr As String

    ''' <summary>
    ''' This is the shared KeyPress filter for the amount, merchant key and PIN boxes. Digits and
    ''' Backspace pass; any other key is marked Handled, so the TextBox drops it.
    ''' </summary>
    Private Sub validarNumero(sender As Object, e As KeyPressEventArgs) Handles txt_valor.KeyPress, txt_clave_comercio.KeyPress, txt_pin_distribuidor.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Val reads the leading numeric part, so "1500abc" gives 1500 and "" gives 0. "{0:c}" then
    ''' formats it as currency in the current culture.
    ''' </summary>
    Public Function convertirAMoneda(ByVal cadena As String) As String

        cadena = String.Format("{0:c}", Val(cadena))

        Return cadena
    End Function

    Private Sub txt_valor_Leave(sender As Object, e As EventArgs) Handles txt_valor.Leave

    End Sub

    ''' <summary>
    ''' Mid drops the first character and the last three, then every "." is removed. For example,
    ''' "$1.500,00" (9 characters) becomes "1.500", then "1500", then 1500. Input shorter than 4
    ''' characters gives Mid a negative length, which throws ArgumentException.
    ''' </summary>
    Private Function convertirAEntero(ByVal cadena As String) As Integer

        Dim numerito As Double = Double.Parse(Replace(Mid(cadena, 2, cadena.Length - 4), ".", "", 1, -1))

        Return numerito
    End Function

    ''' <summary>
    ''' Closes the form without sending anything.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each check runs only when the previous one passed. The first failing check shows its message
    ''' and moves focus to the offending box.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim objPrestamos As New com.bridator.obdarix.Prestamos(Principal.host, Principal.port)
        Dim responseDTO As New com.bridator.obdarix.dto.PrestamoResponseDTO
        Dim requestDTO As New com.bridator.obdarix.dto.PrestamoRequestDTO
        Dim tiquete As New Tiquete
        Dim Mensaje As Object

        Dim vlr As Double = 0
        Dim vlrIng As String

        If txt_valor.Text.Trim <> "" Then
            ' Double.Parse follows the current culture. vlrIng turns the parsed number back into
            ' text, so "0025000" is sent as "25000".
            vlr = Double.Parse(txt_valor.Text.Trim)
            vlrIng = Convert.ToString(vlr)

            ' Both bounds are exclusive: 1000 and 50000000 are rejected, while 1001 is accepted.
            If vlr > 1000 And vlr < 50000000 Then
                If txt_clave_comercio.Text.Trim.Length <> 0 Then
                    ' Longer than 5 means at least 6 characters; longer keys also pass.
                    If txt_clave_comercio.Text.Trim.Length > 5 Then
                        ' An empty user fails this length check too, so it gets the same message
                        ' as a short one.
                        If txt_usuario_distribuidor.Text.Trim.Length > 3 Then
                            If txt_pin_distribuidor.Text.Trim.Length <> 0 Then
                                If txt_pin_distribuidor.Text.Trim.Length = 4 Then

                                    Mensaje = MsgBox("Se va a realizar una devolución de efectivo por  " & txt_valor.Text & ", Esta seguro de realizarla?", MsgBoxStyle.OkCancel, "Confirmación de Devolución")

                                    ' MsgBox returns a MsgBoxResult held as Object. It is compared
                                    ' by value with DialogResult.OK, and both equal 1.
                                    If Mensaje = System.Windows.Forms.DialogResult.OK Then
                                        requestDTO.setClave(txt_pin_distribuidor.Text.Trim)
                                        requestDTO.setUsuario(txt_usuario_distribuidor.Text.Trim)
                                        requestDTO.setValor(vlrIng)
                                        ' The merchant key is written into the shared
                                        ' Principal.dtoLogin, replacing whatever clave it held
                                        ' before.
                                        Principal.dtoLogin.setClave(txt_clave_comercio.Text.Trim)

                                        responseDTO = objPrestamos.devolucion(Principal.dtoLogin, requestDTO)

                                        If responseDTO IsNot Nothing Then
                                            ' Only "00" counts as success. Any other code shows
                                            ' getError and leaves the form open so the user can
                                            ' retry.
                                            If responseDTO.getResponse.Equals("00") Then
                                                MsgBox("Transacción exitosa, número de aprobación: " & responseDTO.getIdTransaccion)

                                                tiquete.Encabezado = "DEVOLUCION DE EFECTIVO" & vbLf & vbCr & "RALDALIX S.A."
                                                tiquete.Intrucciones = "Devolucion de Efectivo, este comprobante indica la devolucion del efectivo en el comercio autorizado para pagos"
                                                ' The amount is printed as typed, and DateTime.Now
                                                ' uses the current culture's default format.
                                                tiquete.Cuerpo = "Entregada : " & Principal.dtoLogin.getNombre & vbLf & vbCr & "El valor de " & txt_valor.Text & vbLf & vbCr & "Fecha: " & DateTime.Now
                                                tiquete.Piedepagina = "Recibido por el Usuario : " & txt_usuario_distribuidor.Text
                                                tiquete.Id = responseDTO.getIdTransaccion
                                                VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.AceptacionDinero.rdlc"
                                                ' The ticket object is bound as the report's data
                                                ' source before the viewer is shown.
                                                VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                                                VisorTiquetes.Show()

                                                ' VisorTiquetes is a separate form, so it stays open
                                                ' after this one closes.
                                                Me.Close()
                                            Else
                                                MsgBox(responseDTO.getError)
                                            End If
                                        Else
                                            MsgBox("Ha ocurrido un error al realizar la peticion")
                                        End If

                                    Else
                                        MessageBox.Show("Ha cancelado la devolución de efectivo")
                                    End If
                                Else
                                    MessageBox.Show("El PIN Distribuidor debe contener 4 dígitos")
                                    txt_pin_distribuidor.Focus()
                                End If
                            Else
                                MessageBox.Show("Debe ingresar el PIN del Distribuidor")
                                txt_pin_distribuidor.Focus()
                            End If
                        Else
                            MessageBox.Show("Debe ingresar el usuario del distribuidor")
                            txt_usuario_distribuidor.Focus()
                        End If
                    Else
                        MessageBox.Show("La clave de comercio debe contener 6 dígitos")
                        txt_clave_comercio.Focus()
                    End If
                Else
                    MessageBox.Show("Por favor digite la clave")
                    txt_clave_comercio.Focus()
                End If

            Else
                MessageBox.Show("Debe ingresar un valor correcto")
                txt_valor.Focus()
            End If

        Else
            MessageBox.Show("Digite un valor")
            txt_valor.Focus()
        End If



    End Sub

    Private Sub txt_pin_distribuidor_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
    txt_pin_distribuidor.MouseDown, txt_clave_comercio.MouseDown, txt_valor.MouseDown, txt_usuario_distribuidor.MouseDown

        ' A right-button press on any of the four boxes shows this notice.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If

    End Sub

    Private Sub txt_usuario_distribuidor_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_usuario_distribuidor.KeyPress

        ' InStr returns 0 when the key is not in the list. Only the listed characters and
        ' Backspace (ControlChars.Back) get through.
        If InStr(1, "0123456789qwertyuiopñlkjhgfdsazxcvbnm" & ControlChars.Back, e.KeyChar) = 0 Then
            ' Rejected keys are overwritten here instead of being marked Handled as validarNumero
            ' does. Uppercase letters, accented vowels and spaces are outside the list, so they
            ' land in this branch.
            e.KeyChar = ""
        End If

    End Sub

End Class
