''' <summary>
''' Collects an identification number, a birth date, a family code and a sale key, checks them, and
''' passes them to a ConfirmacionPagoGiroZenrolix form, which it shows before closing itself. The
''' KeyPress handlers accept only digits and backspace in the three text boxes, so the length checks
''' on submit count digits only. On load, the date picker is capped at the current moment. A right
''' click on any of the four input controls shows a message. Cancelling returns the user to the
''' MenuZenrolix form.
''' </summary>
Public Class PagosGirosZenrolix


    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        ' This form closes first, and then the default instance of MenuZenrolix is shown, so the
        ' menu replaces this screen.
        Me.Close()
        My.Forms.MenuZenrolix.Show()

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        ' The checks run in a fixed order and each exits at its first failure, so the user sees
        ' one message at a time. For example, an identification of "1234" passes the empty check
        ' but fails the minimum of 5.
        If txt_NumCedula.Text.Trim().Length = 0 Then
            MessageBox.Show("Debe ingresar un número de identificación", "ZaldaBex")
            txt_NumCedula.Focus()
            Exit Sub
        End If

        ' Only the lower bound is tested here, against the trimmed text.
        If txt_NumCedula.Text.Trim().Length < 5 Then
            MessageBox.Show("El número de identificación debe contener entre 5 y 12 dígitos")
            Exit Sub
        End If

        If txt_CodigoFamilia.Text.Trim().Length = 0 Then
            MessageBox.Show("Debe ingresar el código de familia", "ZaldaBex")
            txt_CodigoFamilia.Focus()
            Exit Sub
        End If


        If txt_clave.Text.Trim().Length = 0 Then
            MessageBox.Show("Debe ingresar la clave de venta", "ZaldaBex")
            txt_clave.Focus()
            Exit Sub
        End If


        ' For example, the key "12345" has length 5 and is rejected, while "123456" passes. No
        ' upper length is tested here.
        If txt_clave.Text.Trim().Length < 6 Then
            MessageBox.Show("La clave debe contener entre 6 y 10 dígitos")
            txt_clave.Focus()
            Exit Sub
        End If


        ' The confirmation form gets trimmed strings. The birth date is formatted with
        ' ToShortDateString, so its text follows the current culture's short date pattern.
        Dim objConfirmacionPagoGiroZenrolix As New ConfirmacionPagoGiroZenrolix
        objConfirmacionPagoGiroZenrolix.numCedula = txt_NumCedula.Text.Trim()
        objConfirmacionPagoGiroZenrolix.numFechaNacimiento = DateTimePicker1.Value.ToShortDateString()
        objConfirmacionPagoGiroZenrolix.numCodigoFamilia = txt_CodigoFamilia.Text.Trim()
        objConfirmacionPagoGiroZenrolix.numClave = txt_clave.Text.Trim
        objConfirmacionPagoGiroZenrolix.Show()
        Me.Close()

    End Sub

    Private Sub txt_NumCedula_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_NumCedula.TextChanged

    End Sub

    Private Sub txt_NumCedula_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_NumCedula.KeyPress
        ' Only digits and backspace (ControlChars.Back) pass; any other key is replaced with ControlChars.NullChar, which
        ' drops it.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then e.KeyChar = ControlChars.NullChar
    End Sub

    Private Sub txt_CodigoFamilia_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_CodigoFamilia.TextChanged

    End Sub

    Private Sub txt_CodigoFamilia_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_CodigoFamilia.KeyPress
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then e.KeyChar = ControlChars.NullChar
    End Sub

    Private Sub txt_clave_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_clave.KeyPress
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then e.KeyChar = ControlChars.NullChar
    End Sub

    Private Sub FormSkin1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' One handler serves all four input controls and reacts only to the right mouse button.
    ''' </summary>
    Private Sub txt_clave_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txt_clave.MouseDown, DateTimePicker1.MouseDown, txt_CodigoFamilia.MouseDown, txt_NumCedula.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then

            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If

    End Sub

    Private Sub PagosGirosZenrolix_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Setting MaxDate at load keeps the user from picking a birth date later than when the
        ' form opened.
        DateTimePicker1.MaxDate = Date.Now

    End Sub

End Class
