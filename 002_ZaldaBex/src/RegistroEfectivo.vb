''' <summary>
''' Form that takes a cash amount typed twice and a numeric key, checks them, asks the user to
''' confirm, then sends a cash registration request through the Subsidios client using the host,
''' port and login DTO held on Principal. The KeyPress handlers limit the three text boxes to digits
''' and backspace, so Button1 mostly deals with empty, mismatched or too-short input. Button1 checks
''' in a fixed order: amount present, confirmation present, both parse, non-negative, equal, key
''' present, key length, then an OK/Cancel prompt. Each failed check shows a message and focuses the
''' field to fix. Button2 closes without sending anything.
''' </summary>
Public Class RegistroEfectivo

    Private Sub txt_valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor.KeyPress
        ' Setting Handled to True swallows the key, so only digits and backspace reach the box.
        If (Char.IsDigit(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Function convertirAEntero(ByVal cadena As String) As Integer
        'Function que convierte una cadena a numero entero
        Dim numeroEntero As Integer = Integer.Parse(cadena)
        Return numeroEntero
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txt_valor.Text.Trim.Length <> 0 Then
            If txt_confirmacion_valor.Text.Trim.Length <> 0 Then
                Dim valortot As Long
                Dim confirmacionvalotot As Long
                Try
                    ' Long allows amounts beyond the Integer range; text that is not a plain
                    ' number or overflows Long lands in the Catch. Both fields parse in one Try,
                    ' so either failure sends focus to txt_valor.
                    valortot = Long.Parse(txt_valor.Text)
                    confirmacionvalotot = Long.Parse(txt_confirmacion_valor.Text)
                Catch ex As Exception
                    MsgBox("Valor Invalido")
                    txt_valor.Focus()
                    Exit Sub
                End Try
                If valortot >= 0 Then
                    ' The parsed numbers are compared, not the text, so "0100" and "100" count as
                    ' equal.
                    If confirmacionvalotot >= 0 And valortot = confirmacionvalotot Then
                        If valortot >= 0 Then


                            If (txt_clave.Text.Trim.Length <> 0) Then


                                        ' Length must exceed 5, so "12345" is rejected while
                                        ' "123456" and "1234567" both pass.
                                        If (txt_clave.Text.Length > 5) Then

                                            Dim result As Object = MsgBox("Va a realizar un registro de efectivo por $ " & txt_valor.Text & ", Esta seguro de realizar el registro?", MsgBoxStyle.OkCancel, "Confirmación de Registro de Efectivo")

                                            ' Only the OK button sends the request; Cancel just
                                            ' shows a notice and leaves the form open.
                                            If (result = DialogResult.OK) Then
                                                Dim subsidiosComunication = New com.bridator.obdarix.Subsidios(Principal.host, Principal.port)
                                                ' The key is stored on the shared Principal.dtoLogin
                                                ' before the call, so the request carries it, and it
                                                ' stays there after this form closes.
                                                Principal.dtoLogin.setClave(txt_clave.Text.Trim())
                                                ' The raw txt_valor.Text is sent, not the parsed
                                                ' Long, so "0100" goes out with its leading zero.
                                                Dim response As com.bridator.obdarix.dto.RegistroEfectivoResponseDTO = subsidiosComunication.registroEfectivo(txt_valor.Text, Principal.dtoLogin)

                                                ' A "00" code and any other code both show the
                                                ' response's error text, and the form then closes in
                                                ' either case.
                                                If (response.getResponse().Equals("00")) Then

                                                    MsgBox(response.getError())

                                                Else

                                                    MsgBox(response.getError())

                                                End If
                                                Me.Close()
                                            Else
                                                MsgBox("Ha cancelado el registro de efectivo")

                                            End If
                                        Else
                                            MsgBox("La clave de comercio debe contener 6 dígitos")
                                            txt_clave.Focus()


                                        End If

                                    Else
                                        MessageBox.Show("Por favor digite la clave")
                                        txt_clave.Focus()


                                    End If


                        Else
                            MessageBox.Show("Digite un valor correcto")
                            txt_valor.Text = ""
                            txt_confirmacion_valor.Text = ""
                            txt_valor.Focus()

                        End If
                    Else


                        MsgBox("El valor ingresado es diferente al registrado, por favor verifique!")

                        txt_confirmacion_valor.Focus()

                    End If
                Else


                    MsgBox("Debe ingresar un valor valido")
                    txt_valor.Focus()


                End If

            Else

                MessageBox.Show("Debe confirmar el valor ingresado")
                txt_confirmacion_valor.Focus()

            End If
        Else
            MessageBox.Show("Digite un valor")
            txt_valor.Focus()

        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three text boxes; a right click on any of them shows a notice.
    ''' </summary>
    Private Sub txt_clave_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt_clave.MouseDown, txt_confirmacion_valor.MouseDown, txt_valor.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub
    Private Sub FormSkin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txt_valor.Focus()
    End Sub

    Private Sub txt_confirmacion_valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_confirmacion_valor.KeyPress
        ' InStr returns 0 when the key is not in the allowed set, and replacing it with ControlChars.NullChar
        ' drops the key.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ControlChars.NullChar
            'Impedimos que se introduzca en el campo'
        End If
    End Sub

    Private Sub txt_clave_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_clave.KeyPress
        ' Same digit-and-backspace filter as the confirmation field, applied to the key.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ControlChars.NullChar
            'Impedimos que se introduzca en el campo'
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub txt_valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor.TextChanged

    End Sub

    Private Sub txt_confirmacion_valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_confirmacion_valor.TextChanged

    End Sub

    Private Sub txt_clave_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_clave.TextChanged

    End Sub
End Class
