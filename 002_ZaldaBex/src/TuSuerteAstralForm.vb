' Runs the astral-luck PIN sale screen. The sale handler checks the phone and key fields, builds a
' request from them, the birth-date picker, the logged-in merchant data and the shared trace
' counter in Principal, then sends it through TuSuerteAstral.salePin. An approved reply fills a
' Tiquete that is shown in VisorTiquetes before this form closes. The other handlers close the
' form, keep the two text boxes digit-only as keys are typed, and show a notice on right-click.
Imports com.bridator.obdarix.dto
Imports com.bridator.obdarix


Public Class TuSuerteAstralForm


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Each click creates a new client from the shared host and port, so no connection state is
        ' kept between sales.
        Dim astral As New TuSuerteAstral(Principal.host, Principal.port)
        Dim solicitud As New TuSuerteRequestDTO
        Dim respuesta As New TuSuerteResponseDTO
        Dim tiquete As New Tiquete

        ' The picker is switched to year-day-month just to read the request date. For 5 March
        ' 1990, fech is "19900503".
        fecha.CustomFormat = "yyyyddMM"
        Dim fech As String = fecha.Text

        ' The length checks read the untrimmed Text, while the values sent are trimmed. The phone
        ' must be exactly 10 characters and the key at least 5.
        If numeroTextBox.Text.Length = 10 Then

            If claveTextBox.Text.Length > 4 Then

                solicitud.setCelular(numeroTextBox.Text.Trim())
                solicitud.setClave(claveTextBox.Text.Trim())
                solicitud.setComercioId(Principal.dtoLogin.getComercioId())
                solicitud.setFecha(fech)
                solicitud.setPuntodeventaId(Principal.dtoLogin.getPuntodeventaId())
                solicitud.setTerminalId(Principal.dtoLogin.getTerminalId())
                ' The current trace is copied into the request before traceUp advances it, so this
                ' sale carries the value from before the increment.
                solicitud.setTrace(Principal.trace)

                Principal.traceUp()

                respuesta = astral.salePin(solicitud)

                Try

                    ' Only the state "00" counts as approved. Any other code shows the server's
                    ' error text and leaves the form open for another try.
                    If respuesta.getEstado().Equals("00") Then

                        ' The same picker is re-read in a slashed format for the printed ticket.
                        ' The example date prints as "1990/05/03".
                        fecha.CustomFormat = "yyyy/dd/MM"

                        tiquete.Id = respuesta.getIdTransaccion()
                        ' Lines are split with vbLf followed by vbCr. The price line is fixed text
                        ' and does not come from the reply.
                        tiquete.Cuerpo = "TU SUERTE ASTRAL" & vbLf & vbCr & vbLf & vbCr & "NUMERO DEL DIA:  " & respuesta.getNumeroDia() & _
                        vbLf & vbCr & "INSTANTANEO:   " & respuesta.getNumeroInstantaneo & vbLf & vbCr & _
                        "COLOR:   " & respuesta.getColor() & "   ASTRO:  " & respuesta.getAstro() & vbLf & vbCr _
                        & "FECHA DE NACIMIENTO:  " & fecha.Text & vbLf & vbCr & "FRASE:  " & respuesta.getFrase() & vbLf & vbCr & "VALOR: $603 IVA: $97 TOTAL: $700"

                        tiquete.Intrucciones = "www.tusuerteastral.com" & vbLf & vbCr & "EL SERVICIO ES SUGERENCIA, NO IMPLICA RESPONSABILIDAD LEGAL PARA PRESTADORES"

                        MsgBox("Transaccion Exitosa Id Transaccion : " + respuesta.getIdTransaccion())

                        ' The report resource and data source are set before Show, so the viewer
                        ' renders this ticket.
                        VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecargaInforme.rdlc"
                        VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                        VisorTiquetes.Show()

                        Me.Close()

                    Else
                        MsgBox("La Transaccion ha sido negada ERR: " + respuesta.getError())
                    End If

                Catch ex As Exception

                    MsgBox("Ha ocurrido un error durante la transaccion")

                End Try

            Else

                MsgBox("Verifique su contraseña")

            End If

        Else
            MsgBox("Debe especificar un Numero de celular valido")
        End If


    End Sub

    Private Sub FormSkin1_Load(sender As Object, e As EventArgs) Handles FormSkin1.Load

    End Sub

    Private Sub numeroTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles numeroTextBox.KeyPress
        ' Only digits and backspace, ControlChars.Back, get through.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub claveTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles claveTextBox.KeyPress
        ' This uses the same filter as the phone box, so the key can only be typed as digits.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub claveTextBox_MouseDown(sender As Object, e As MouseEventArgs) Handles claveTextBox.MouseDown, numeroTextBox.MouseDown, fecha.MouseDown
        If e.Button = MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub

End Class
