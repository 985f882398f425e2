''' <summary>
''' Changes the user's password after checking three digit-only fields, then sends the request
''' through a Comunes client built from Principal's host and port. The request travels in the shared
''' Principal.dtoLogin object. It gets the current password, the new password and Principal.trace
''' before traceUp is called, and is then passed to cambiarClave. The keystroke handlers admit only
''' digits and backspace. A right click on any field shows a message, Load clears the fields, and
''' Button2 hides the form rather than closing it.
''' </summary>
Public Class CambioClaveForm
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim comprem As New com.bridator.obdarix.Comunes(Principal.host, Principal.port)
        ' Every check trims first, so " 12345 " counts as five characters and is rejected. The
        ' nested Ifs report only the first rule that fails.
        If claveTextBox.Text.Trim.Length >= 6 Then
            If nuevaClaveTextBox.Text.Trim.Length >= 6 Then
                ' The confirmation must be at least six characters and equal the trimmed new
                ' password. For example, "123456" against "123457" shows the mismatch message.
                If claveConfTextBox.Text.Trim.Length >= 6 And claveConfTextBox.Text.Trim.Equals(nuevaClaveTextBox.Text.Trim) Then
                    Principal.dtoLogin.setClave(claveTextBox.Text.Trim)
                    Principal.dtoLogin.setNuevaClave(nuevaClaveTextBox.Text.Trim)
                    ' The trace value is stored on the DTO before traceUp runs, so the request
                    ' carries the value Principal.trace held at that moment.
                    Principal.dtoLogin.setTrace(Principal.trace)
                    Principal.traceUp()

                    Dim dtoCambiarClave As com.bridator.obdarix.dto.UsuarioDTO = Principal.dtoLogin

                    Dim cambioClave As Boolean = comprem.cambiarClave(dtoCambiarClave)
                    If cambioClave = True Then
                        Dim respuesta = MsgBox("La clave ha sido cambiada satisfactoriamente")
                        ' A successful change closes the whole application only when the login
                        ' state is "2". In any other state the form stays open.
                        If Principal.dtoLogin.getEstado().Equals("2") Then
                            Application.Exit()
                        End If

                    Else
                        Dim respuesta = MsgBox("No se pudo cambiar la clave por favor intente nuevamente")

                    End If
                Else
                    Dim respuesta = MsgBox("Confirmacion de Clave no coincide")
                End If
            Else
                Dim respuesta = MsgBox("Nueva Clave Invalida")
            End If
        Else
            Dim respuesta = MsgBox("Clave invalida")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub claveTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles claveTextBox.KeyPress
        ' Only digits and backspace reach the box. Every other typed character is marked handled
        ' and dropped, and the other two password fields use the same rule.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(CInt(Keys.Back)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub nuevaClaveTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nuevaClaveTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(CInt(Keys.Back)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub claveConfTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles claveConfTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(CInt(Keys.Back)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CambioClaveForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs only the first time a form instance is shown. If Button2 hides this instance
        ' and it is shown again, the fields are not cleared.
        claveTextBox.Text = ""
        nuevaClaveTextBox.Text = ""
        claveConfTextBox.Text = ""
    End Sub

    Private Sub claveConfTextBox_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles claveConfTextBox.MouseDown, claveTextBox.MouseDown, nuevaClaveTextBox.MouseDown
        ' This handler is shared by all three password fields, and only the right button triggers
        ' the message.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub
End Class
