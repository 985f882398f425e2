''' <summary>
''' Form for editing the stored host and port settings. On load it fills two text boxes from
''' My.Settings. After a Yes confirmation, the accept button writes both values back only when
''' neither box is blank, then closes this form and LoginForm. The port box accepts only digits and
''' backspace.
''' </summary>
Public Class ConfiguracionIpPuerto

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Me.Close()

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Answering No leaves the settings untouched and the form open.
        Dim Valida As Integer = MessageBox.Show("Está seguro de establecer esta configuracion", "ZaldaBex", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Valida = Windows.Forms.DialogResult.Yes Then
            ' The blank checks use trimmed text, but the untrimmed text is what gets stored.
            If Not txtHost.Text.Trim.Equals("") And Not txtPuerto.Text.Trim.Equals("") Then
                My.Settings.HOST = txtHost.Text
                My.Settings.PUERTO = txtPuerto.Text
                Me.Close()
                MsgBox("Vuelva a abrir WinPos para que los cambios tengan efecto")
                My.Forms.LoginForm.Close()
            ElseIf txtHost.Text.Trim.Equals("") Then
                MsgBox("El Dominio o IP no puede ser vacío")
            ElseIf txtPuerto.Text.Trim.Equals("") Then
                MsgBox("El Puerto no puede ser vacío")
            End If
        End If

    End Sub

    Private Sub ConfiguracionIpPuerto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtHost.Text = My.Settings.HOST
        txtPuerto.Text = My.Settings.PUERTO

    End Sub

    Private Sub txtPuerto_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPuerto.KeyPress
        ' Backspace (ControlChars.Back) stays allowed so digits can be erased; any other non-digit key is
        ' swallowed by replacing it with ControlChars.NullChar. With MaxLength 5, the port is at most five
        ' digits.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

End Class
