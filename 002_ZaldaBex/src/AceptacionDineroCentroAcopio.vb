Imports com.bridator.obdarix
Imports com.bridator.obdarix.dto
Imports System.Security.Cryptography
Public Class AceptacionDineroCentroAcopio
    Private controldispersiondto As ControlDispersionDTO
    ''' <summary>
    ''' Client built with the host and port held by Principal when the form is created; the confirm
    ''' handler sends the acceptance request through it.
    ''' </summary>
    Private controldispersion As com.bridator.obdarix.ControlDispersion = New com.bridator.obdarix.ControlDispersion(Principal.host, Principal.port)

    Private Sub btnAnular_Click(sender As Object, e As EventArgs) Handles btnAnular.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hashes the typed key, validates the amount and key, asks the operator to confirm, and sends
    ''' the request. On response code "00" it fills a ticket and shows it in the report viewer.
    ''' </summary>
    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        Dim hash As Byte()
        Dim FuentePass As Byte()
        Dim fppass As String = ""
        Dim md = New MD5CryptoServiceProvider()
        Dim tiquete As New TiqueteDispersion()


        FuentePass = System.Text.Encoding.UTF8.GetBytes(txtClave.Text)

        hash = md.ComputeHash(FuentePass)

        md.Clear()

        ' Each hash byte becomes lowercase hex padded to two characters, so byte 10 gives "0a".
        ' The 16 MD5 bytes yield a 32-character string.
        For i As Integer = 0 To hash.Length - 1
            fppass += hash(i).ToString("x").PadLeft(2, "0")
        Next

        Dim valorNum As Integer
        If txt_valor.Text.Trim.Equals("") Then
            MsgBox("Digite un valor")
            Exit Sub
        ElseIf Not Integer.TryParse(txt_valor.Text.Trim, valorNum) OrElse valorNum < 999 Then
            MsgBox("Debe ingresar un valor correcto")
            Exit Sub
        End If

        ' Accepted range is 1000 to 999999999 inclusive; an entry of 999 passes the check above
        ' but stops here with the range message.
        If Convert.ToInt32(txt_valor.Text) < 1000 Or Convert.ToInt32(txt_valor.Text) > 999999999 Then
            MessageBox.Show("El valor debe estar entre 1.000 a 999.999.999 pesos", "ZaldaBex")
            Exit Sub
        End If

        If txtClave.Text.Trim.Equals("") Then
            MsgBox("Por favor digite la clave")
            Exit Sub
        End If

        Dim respuesta As Int32

        respuesta = MessageBox.Show("Va a recibir dinero en efectivo por valor de $" & txt_valor.Text & vbNewLine & "¿Está seguro de aceptarlo?", "Confirmación Aceptación de Efectivo", MessageBoxButtons.OKCancel)

        If respuesta = DialogResult.OK Then
            Dim centroAcopioTemp As String = lblNombreCentroAcopio.Text
            ' Only the text before the first hyphen of the label is sent as the collection-center
            ' identifier. A label with no hyphen is sent whole.
            Dim centroAcopioTempDos As String() = Split(centroAcopioTemp, "-")
            Me.controldispersiondto = controldispersion.aceptacionCentroAcopio(Principal.dtoLogin.getTerminalId, centroAcopioTempDos(0), txt_valor.Text, fppass)
            ' Any response code other than "00" ends with the server's message only.
            If controldispersiondto.getResponse.Trim.Equals("00") Then
                MsgBox(controldispersiondto.getDataresponse)
                tiquete.Fecha = controldispersiondto.getFecha & " " & controldispersiondto.getHora
                tiquete.Destino = Principal.dtoLogin.getComercioId & "-" & Principal.dtoLogin.getNombre
                tiquete.CentroAcopio = centroAcopioTemp
                ' The transaction id is whatever remains after removing this fixed prefix. If the
                ' message lacks it, the full message is stored.
                tiquete.IdTransaccion = controldispersiondto.getDataresponse.Replace("Transaccion exitosa ID TRX ", "")
                tiquete.Valor = txt_valor.Text

                tiquete.Ciudad = Principal.dtoLogin.getCiudad


                VisorTiqueteDispersion.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.ReporteAceptacionManual.rdlc"
                VisorTiqueteDispersion.TiqueteDispersionBindingSource.DataSource = tiquete


                ' The form closes before the viewer, which receives the ticket already bound to
                ' the embedded report, is shown.
                Me.Close()

                VisorTiqueteDispersion.Show()
            Else
                MsgBox(controldispersiondto.getDataresponse)
            End If
        Else
            MsgBox("Ha cancelado la entrega de efectivo")
        End If


    End Sub

    Private Sub txt_valor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor.KeyPress
        ' InStr returns 0 when the key is neither a digit nor backspace, and such keys are blanked
        ' out.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub txtClave_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtClave.KeyPress
        ' The key field is limited to the same digit-and-backspace set as the amount.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub
End Class
