' A Windows Forms dialog that accepts cash for a loan request. It collects an amount, a merchant
' key, a distributor user and a distributor PIN, and checks them one at a time. After the operator
' confirms, it sends the request through the Prestamos service, using Principal's shared host,
' port and login DTO. A "00" response fills a Tiquete, shows it in VisorTiquetes and closes the
' form; any other response shows the service's error text. Key-press handlers limit what can be
' typed into each field.
Imports System.Math
Public Class AceptacionDinero
    Private Sub validarNumero(sender As Object, e As KeyPressEventArgs) Handles txt_valor.KeyPress, txt_clave_comercio.KeyPress, txt_pin_distribuidor.KeyPress
        ' Only digits and backspace (ControlChars.Back) get through; every other key is marked handled and
        ' dropped.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then e.Handled = False Else e.Handled = True
    End Sub

    ''' <summary>
    ''' These two fields are only reset by iniciar; no other member of this class reads them.
    ''' </summary>
    Private valorInt As Double
    Private valorStr As String

    Public Sub iniciar()
        Me.valorStr = ""
        Me.valorInt = 0
    End Sub

    Public Function convertirAMoneda(ByVal cadena As String) As String
        ' Val reads the leading number from the text (0 if there is none), and {0:c} formats it as
        ' currency in the current culture.
        cadena = String.Format("{0:c}", Val(cadena))
        Return cadena
    End Function

    Private Sub txt_valor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor.Leave

    End Sub

    Private Function convertirAEntero(ByVal cadena As String) As Integer
        ' This expects formatted currency: it skips the first character and the last three, then
        ' removes the dots. For "$1.500,00" (9 chars), Mid(…, 2, 5) gives "1.500", then "1500", so
        ' the result is 1500. Input under four characters gives Mid a negative length.
        Dim val = Replace(Mid(cadena, 2, (cadena.Length - 4)), ".", "")
        Dim dblval = Double.Parse(val)
        ' Round uses banker's rounding, and the Double is then narrowed to the Integer return
        ' type.
        Return Round(dblval)
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim tiquete = New Tiquete()
        ' The service client is built from Principal.host and Principal.port before any field is
        ' checked.
        Dim prestamosp1 As New com.bridator.obdarix.Prestamos(Principal.host, Principal.port)
        Dim prestamo As New com.bridator.obdarix.dto.PrestamoResponseDTO
        Dim prestamo_req As New com.bridator.obdarix.dto.PrestamoRequestDTO
        Dim val As Integer = 0
        If txt_valor.Text.Trim <> "" Then
            ' Assigning the parsed Double to an Integer rounds it. An amount beyond the Integer
            ' range throws OverflowException here, before the range check.
            val = Double.Parse(txt_valor.Text.Trim)
            Dim str_val = Convert.ToString(val)

            ' The accepted range is 1001 through 50,000,000; exactly 1000 is rejected.
            If val > 1000 And val <= 50000000 Then
                If txt_clave_comercio.Text.Trim.Length <> 0 Then
                    ' Any key of six or more characters passes, not only one of exactly six.
                    If txt_clave_comercio.Text.Trim.Length >= 6 Then
                        If txt_usuario_distribuidor.Text.Trim.Length <> 0 Then
                            ' The empty check above gives its own message; this one then requires
                            ' at least four characters.
                            If txt_usuario_distribuidor.Text.Trim.Length > 3 Then
                                If txt_pin_distribuidor.Text.Trim.Length <> 0 Then
                                    If (txt_pin_distribuidor.Text.Trim.Length = 4) Then
                                        ' MsgBoxResult.Ok and DialogResult.OK share the value 1,
                                        ' so the late-bound comparison matches the OK button.
                                        Dim resp As Object = MsgBox("Se va a realizar un prestamo de efectivo por  " & txt_valor.Text & ", Esta seguro de aceptarlo?", MsgBoxStyle.OkCancel, "Confirmacion de Prestamo")
                                        If resp = DialogResult.OK Then

                                            ' The distributor PIN goes into the request's clave.
                                            ' The merchant key is written into the shared
                                            ' Principal.dtoLogin, which keeps it after this form
                                            ' closes.
                                            prestamo_req.setClave(txt_pin_distribuidor.Text.Trim)
                                            prestamo_req.setUsuario(txt_usuario_distribuidor.Text.Trim)
                                            ' The request carries the rounded integer as plain
                                            ' digits, not the text the user typed.
                                            prestamo_req.setValor(str_val)
                                            Principal.dtoLogin.setClave(txt_clave_comercio.Text.Trim)
                                            prestamo = prestamosp1.crearPrestamo(Principal.dtoLogin, prestamo_req)
                                            ' A result of Nothing is treated as a failed request,
                                            ' with no response to inspect.
                                            If prestamo IsNot Nothing Then
                                                Try
                                                    ' Everything that reads the response sits inside the
                                                    ' Try. A missing response code or any ticket or
                                                    ' viewer failure lands in the catch below, after the
                                                    ' loan may already exist on the server.
                                                    If prestamo.getResponse.Equals("00") Then
                                                        MsgBox("Transacción exitosa, número de aprobación: " & prestamo.getIdTransaccion)
                                                        tiquete.Encabezado = "ENTREGA DE EFECTIVO" & vbLf & vbCr & "RALDALIX S.A."
                                                        tiquete.Intrucciones = "Entrega de Efectivo para pagos, " &
                                                        "este comprobante indica la aceptacion del efectivo en el comercio autorizado para pagos"
                                                        tiquete.Cuerpo = "Entregado a : " & Principal.dtoLogin.getNombre() _
                                                        & vbLf & vbCr & "El valor de " & txt_valor.Text & vbLf & vbCr & "Fecha: " & DateTime.Now
                                                        tiquete.Piedepagina = "Entregado por el Usuario : " & txt_usuario_distribuidor.Text
                                                        tiquete.Id = prestamo.getIdTransaccion
                                                        ' The embedded report is set before the data source
                                                        ' is bound and the viewer is shown.
                                                        VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.AceptacionDinero.rdlc"
                                                        VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                                                        VisorTiquetes.Show()
                                                        ' The viewer stays open as its own form after this
                                                        ' dialog closes.
                                                        Me.Close()
                                                    Else
                                                        MsgBox(prestamo.getError())
                                                    End If
                                                Catch ex As Exception
                                                    MsgBox("Ocurrió un error al procesar la respuesta del préstamo. La transacción pudo haberse registrado; verifíquela antes de intentarlo de nuevo." & vbLf & vbCr & ex.Message)

                                                End Try
                                            Else
                                                MsgBox("Ha ocurrido un error al realizar la peticion")
                                            End If
                                        Else
                                            MessageBox.Show("Ha cancelado la aceptación de efectivo")
                                        End If
                                    Else
                                        MessageBox.Show("El PIN distribuidor debe contener 4 dígitos")
                                        txt_pin_distribuidor.Focus()
                                    End If
                                Else
                                    MessageBox.Show("Debe ingresar el PIN del distribuidor")
                                    txt_pin_distribuidor.Focus()
                                End If
                            Else
                                MessageBox.Show("Debe ingresar el usuario del distribuidor válido")
                                txt_usuario_distribuidor.Focus()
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
                MessageBox.Show("Digite un valor correcto")
                txt_valor.Focus()
            End If
        Else
            MessageBox.Show("Digite un valor")
            txt_valor.Focus()
        End If
    End Sub

    Private Sub txt_valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor.TextChanged

    End Sub

    Private Sub FormSkin1_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txt_pin_distribuidor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt_pin_distribuidor.MouseDown, txt_usuario_distribuidor.MouseDown, txt_valor.MouseDown, txt_clave_comercio.MouseDown
        ' Only the right button triggers the notice, on any of the four text boxes.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub

    Private Sub txt_usuario_distribuidor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_usuario_distribuidor.KeyPress
        ' InStr returns 0 when the key is not among the lowercase letters, ñ, digits or backspace.
        ' The comparison is case-sensitive, so uppercase letters are rejected. Rejected keys have
        ' their KeyChar overwritten instead of being marked handled.
        Dim bandera = InStr(1, "0123456789qwertyuiopñlkjhgfdsazxcvbnm" & ControlChars.Back, e.KeyChar)
        If bandera = 0 Then e.KeyChar = ""
    End Sub

    Private Sub AceptacionDinero_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
