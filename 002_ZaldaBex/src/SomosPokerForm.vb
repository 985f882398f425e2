' Sells a prepaid PIN for a chosen amount and mobile number, then shows a printable ticket. The
' three text boxes take only digits. The buy button runs nested checks on the amount, the phone
' length and the key length. After the user confirms, it fills a request from the login data and
' running trace held in Principal and sends it through a SomosPoker client built from Principal's
' host and port. An approved reply becomes a Tiquete shown in VisorTiquetes. Right-clicking any
' box only shows a notice, and the second button closes the form.
Imports com.bridator.obdarix

Public Class SomosPokerForm

    ''' <summary>
    ''' Only digits and backspace (ControlChars.Back) reach the box, and any other typed key is swallowed. The
    ''' same filter repeats for the number and key boxes.
    ''' </summary>
    Private Sub valorTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valorTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub numeroTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numeroTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub claveTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles claveTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub FormSkin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' The checks run in a fixed order: amount present, range, multiple of 500, phone length, then
    ''' key length. Only the first failing check's message appears, and nothing is sent until every
    ''' check passes and the user presses OK.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim respuesta As Object
        Dim obdarix As New SomosPoker(Principal.host, Principal.port)
        Dim requestDto As New dto.SomosPokerRequestDTO
        Dim dto As New dto.SomosPokerDTO
        Dim tiquete As New Tiquete
        Dim val As Integer
        ' An empty box is rejected here, before Integer.Parse is reached.
        If (valorTextBox.Text.Length > 0) Then
            val = Integer.Parse(valorTextBox.Text)
            ' For example, 7500 is in range and 7500 Mod 500 = 0, so it passes. 4500 fails the
            ' range test. 7250 passes the range but leaves a remainder of 250 and gets the
            ' multiple-of-500 message.
            If (val >= 5000 And val <= 100000) Then
                If (val Mod 500 = 0) Then
                    ' Only the length is tested, so any entry of 10 or more characters passes.
                    If (numeroTextBox.Text.Length >= 10) Then
                        ' The key must be longer than 4 characters, so at least 5.
                        If (claveTextBox.Text.Length > 4) Then
                            respuesta = MsgBox("Comprara un PIN SOMOS POKER por valor de $ " & val & " al celular " & numeroTextBox.Text & ", Esta seguro ? ", MsgBoxStyle.OkCancel, "Confirmacion de Somos Poker")
                            ' Cancel builds and sends nothing and only reports the cancellation.
                            If (respuesta = DialogResult.OK) Then
                                requestDto.setCelular(numeroTextBox.Text)
                                requestDto.setClave(claveTextBox.Text)
                                requestDto.setComercioId(Principal.dtoLogin.getComercioId())
                                requestDto.setPuntodeventaId(Principal.dtoLogin.getPuntodeventaId())
                                requestDto.setTerminalId(Principal.dtoLogin.getTerminalId())
                                ' The trace is placed on the request before Principal.traceUp() is
                                ' called, so the order of these two lines matters.
                                requestDto.setTrace(Principal.trace)
                                Principal.traceUp()
                                requestDto.setValor(val)
                                ' The reply from salePin replaces the empty SomosPokerDTO created
                                ' at the top.
                                dto = obdarix.salePin(requestDto)
                                Try
                                    ' Only the state "00" is treated as approval. Any other state
                                    ' shows the text from getError.
                                    If (dto.getEstado.Equals("00")) Then
                                        tiquete.Id = dto.getIdTransaccion
                                        tiquete.Encabezado = "PIN SOMOS POKER"
                                        ' Body lines are joined with vbLf & vbCr. The printed
                                        ' value comes from the request, not from the reply.
                                        tiquete.Cuerpo = ("" & vbLf & vbCr & "PIN No:   " & dto.getNumeroPin & vbLf & vbCr & "Fecha de Expedición:   " & dto.getFechaCreacion & vbLf & vbCr & "Valor PIN:   $ " & requestDto.getValor)
                                        tiquete.Intrucciones = "---------------------------------" & vbLf & vbCr & "Este PIN PREPAGO implica la aceptación de:" & vbLf & vbCr & "- El PIN no es un documento al portador" & vbLf & vbCr & "-El PIN no será redimido ni parcial, ni totalmente en dinero" & vbLf & vbCr & "-Ejemplo Juegos S.A.S no se responsabiliza por la perdida de este PIN." & vbLf & vbCr & "-Este documento no constituye un titulo valor" & vbLf & vbCr & "-Este pin solo podrá ser usado para la adquisición de productos y servicios en la pagina web WWW.JUEGOSPIN.EXAMPLE previa personalización del mismo a nombre del portador." & vbLf & vbCr & "Fecha de Vencimiento:  " & dto.getFechaVigencia & vbLf & vbCr & "SOMOSPOKER " & vbLf & vbCr & "EJEMPLO JUEGOS S.A.S" & vbLf & vbCr & "NIT 000.000.000-0" & vbLf & vbCr & "CL 00 N° 00-00 Linea Servicio: 018000-000000"
                                        MsgBox("Transaccion Exitosa, Id Transaccion: " + dto.getIdTransaccion())
                                        ' The report resource and data source must be set before
                                        ' Show. Closing this form afterwards leaves the viewer
                                        ' open.
                                        VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecargaInforme.rdlc"
                                        VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                                        VisorTiquetes.Show()
                                        Me.Close()
                                    Else
                                        MsgBox("Se negado la solicitud del producto ERR: " + dto.getError)
                                    End If
                                Catch ex As Exception
                                    ' If the failure came after an approved reply, the transaction
                                    ' id, PIN and value are still shown so the approved sale stays
                                    ' visible. Otherwise a generic receive error is shown.
                                    If (dto IsNot Nothing AndAlso "00".Equals(dto.getEstado)) Then
                                        MsgBox("Transaccion aprobada pero no se pudo mostrar el tiquete. Id Transaccion: " & dto.getIdTransaccion & vbCrLf & "PIN No: " & dto.getNumeroPin & vbCrLf & "Valor PIN: $ " & requestDto.getValor & vbCrLf & "Detalle: " & ex.Message)
                                    Else
                                        MsgBox("Ha ocurrido un error al recibir la transaccion")
                                    End If
                                End Try
                            Else
                                MsgBox("Ha cancelado la solicitud de somos poker")
                            End If
                        Else
                            MsgBox("Por favor verifique su contraseña")
                        End If
                    Else
                        MsgBox("Debe especificar un numero de celular valido")
                    End If
                Else
                    MsgBox("El valor debe ser multiplo de $ 500")
                End If
            Else
                MsgBox("El valor del PIN debe ser mayor o igual que $ 5000 y menor e igual que $ 100000)")
            End If
        Else
            MsgBox("Debe Especificar un valor para el PIN")
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all three boxes. A right-button press shows the notice, and other buttons
    ''' do nothing here.
    ''' </summary>
    Private Sub claveTextBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles claveTextBox.MouseDown, numeroTextBox.MouseDown, valorTextBox.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
            Return
        End If
    End Sub

End Class
