''' <summary>
''' Takes a password and requests a login URL through DynamicKeyExchange, using the host, port,
''' serial, terminal id and login URL held by the Principal form. If the response parses as an
''' absolute http or https URI, the URI is opened through the shell and the dialog closes. Any other
''' outcome shows a message and leaves the dialog open.
''' </summary>
Public Class PasswordDialog

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click

        Try
            ' The exchange object is built before the empty-password check, so a failure in its
            ' constructor is reported by the Catch even when no password was typed.
            Dim LoginSeguro As New com.bridator.obdarix.DynamicKeyExchange(My.Forms.Principal.host, My.Forms.Principal.port)

            If txtPassword.Text.Trim().Equals("") Then

                MessageBox.Show("Debe ingresar una contraseña")
                Return
            End If

            Dim loginSeguroUrlResponse As String
            Dim serial As String = My.Forms.Principal.serial.ToString()
            Dim clave As String = txtPassword.Text.Trim().ToString()
            Dim idTerminal As String = My.Forms.Principal.dtoLogin.getTerminalId().ToString()
            loginSeguroUrlResponse = LoginSeguro.loginSeguro(serial, clave, idTerminal, My.Forms.Principal.dtoLogin.getUrlLogin())

            Dim loginUri As Uri = Nothing
            ' A response of Nothing, a relative path or any other scheme fails this test and goes
            ' to the error message.
            If Not IsNothing(loginSeguroUrlResponse) AndAlso _
                Uri.TryCreate(loginSeguroUrlResponse.Trim(), UriKind.Absolute, loginUri) AndAlso _
                (loginUri.Scheme = Uri.UriSchemeHttps OrElse loginUri.Scheme = Uri.UriSchemeHttp) Then

                Dim path As String = loginUri.AbsoluteUri
                ' Process.Start with a URL hands it to the shell, which opens it with the default
                ' handler.
                System.Diagnostics.Process.Start(path)
                Me.Close()
            Else

                MessageBox.Show("No se pudo obtener el login")

            End If

        Catch ex As Exception
            ' Errors from the exchange, the DTO getters or Process.Start all end up here as a
            ' message box, and the dialog stays open.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class

''' <summary>
''' Three string properties, each backed by a private field with no logic. Pin reads and writes
''' pProveedor, and FechaVenta reads and writes pSerial.
''' </summary>
Public Class PinDTO


    Public Property IdTransaccion() As String
        Get
            Return pIdTransaccion
        End Get
        Set(ByVal value As String)
            pIdTransaccion = value
        End Set
    End Property
    Public Property Pin() As String
        Get
            Return pProveedor
        End Get
        Set(ByVal value As String)
            pProveedor = value
        End Set
    End Property
    Public Property FechaVenta() As String
        Get
            Return pSerial
        End Get
        Set(ByVal value As String)
            pSerial = value
        End Set
    End Property

    Private pIdTransaccion As String
    Private pProveedor As String
    Private pSerial As String

End Class
