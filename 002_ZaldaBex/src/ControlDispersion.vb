Option Strict Off
Option Explicit On
Public Class ControlDispersion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parallel per-row lists. Entry N in each list belongs to the Nth record of the server
    ''' response. The handlers find a row's controls by reading N back out of the clicked control's
    ''' Name. This only lines up while the lists start empty when controlarDispersion runs, because
    ''' the row counter restarts at 0 while the lists keep appending.
    ''' </summary>
    Dim checkBoxes As New List(Of CheckBox)
    Dim textBoxes As New List(Of TextBox)
    Dim botones As New List(Of Button)
    Dim button2 As New List(Of Button)
    Dim fecha As New List(Of Label)
    Dim medioDispersion As New List(Of Label)
    Dim valor As New List(Of Label)
    Dim banco As New List(Of Label)
    Dim tipo As New List(Of Label)

    ''' <summary>
    ''' Builds one row of controls per record and appends it to FLayoutP1 in display order: date,
    ''' medium, value, type, bank, checkbox, key box, OK, RECHAZAR. The payload is records separated
    ''' by ":" with fields separated by "@". Each record needs at least eight fields, since index 7
    ''' is read; fewer raises IndexOutOfRangeException. Fields 1 and 6 are not used. Example record
    ''' "17@x@F@M@5000@ACEPTACION@y@B" gives labels F, M, "$ 5000", ACEPTACION and B.
    ''' </summary>
    Public Sub controlarDispersion(ByVal dataResponse As Object)

        Dim dataR() As String
        Dim p As Integer = 0
        Dim p2 As Integer = 0


        If dataResponse IsNot Nothing Then

            dataR = Split(dataResponse, ":")
            For p = 0 To dataR.Length - 1
                Dim dataSplit() As String
                Dim clave As New TextBox
                Dim enviar As New Button
                Dim labelFecha As Label
                Dim labelMedioDispersion As Label
                Dim labelValor As Label
                Dim labelTipo As Label
                Dim labelBanco As Label
                Dim rechazar As Button
                Dim chkBanco As CheckBox
                dataSplit = Split(dataR(p), "@")

                labelFecha = New Label
                ' Names follow "prefix_field0_row_field4". After splitting on "_", the row index
                ' lands at position 2 only if field 0 contains no underscore.
                labelFecha.Name = "fecha_" & dataSplit(0) & "_" & p & "_" & dataSplit(4)
                labelFecha.Text = dataSplit(2)
                labelFecha.Width = 70
                labelFecha.Visible = True
                fecha.Add(labelFecha)

                labelMedioDispersion = New Label
                labelMedioDispersion.Name = "mediodispersion_" & dataSplit(0) & "_" & p & "_" & dataSplit(4)
                labelMedioDispersion.Text = dataSplit(3)
                labelMedioDispersion.Width = 190
                medioDispersion.Add(labelMedioDispersion)


                labelValor = New Label
                labelValor.Name = "valor_" & dataSplit(0) & "_" & p & "_" & dataSplit(4)
                ' Field 4 is shown with a "$ " prefix and also embedded in the control names. The
                ' handlers later reuse it in the confirmation text and the ticket.
                labelValor.Text = "$ " + dataSplit(4)
                labelValor.Height = 80
                valor.Add(labelValor)

                labelTipo = New Label
                labelTipo.Name = "tipo_" & dataSplit(0) & "_" & p & "_" & dataSplit(4)
                labelTipo.Text = dataSplit(5)
                labelTipo.Width = 210
                tipo.Add(labelTipo)

                labelBanco = New Label
                labelBanco.Name = "banco_" & dataSplit(0) & "_" & p & "_" & dataSplit(4)
                labelBanco.Text = dataSplit(7)
                labelBanco.Width = 150
                banco.Add(labelBanco)

                chkBanco = New CheckBox
                chkBanco.Name = "chkbanco_" & dataSplit(0) & "_" & p & "_" & dataSplit(4)
                chkBanco.Width = 20
                ' Every row checkbox shares one handler, which uses the row index in the name to
                ' enable that row's key box and buttons.
                AddHandler chkBanco.CheckedChanged, AddressOf RadioButton_CheckedChanged
                checkBoxes.Add(chkBanco)

                clave.Name = "clave_" & dataSplit(0) & "_" & p & "_" & dataSplit(4)
                clave.Width = 70
                clave.PasswordChar = "*"
                ' The key box stays disabled until its row's checkbox is ticked. MaxLength and the
                ' KeyPress filter limit it to at most ten digits.
                clave.Enabled = False
                clave.MaxLength = 10
                AddHandler clave.KeyPress, AddressOf clave_keypress
                AddHandler clave.MouseDown, AddressOf clave_mouseDown
                textBoxes.Add(clave)


                ' Splitting this name on "_" gives [enviar, type, row, value, id, bank]. Example:
                ' "enviar_ACEPTACION_0_5000_17_B". The click handlers depend on these positions,
                ' so no field here may contain "_".
                enviar.Name = "enviar_" & dataSplit(5) & "_" & p & "_" & dataSplit(4) & "_" & dataSplit(0) & "_" & dataSplit(7)
                enviar.Text = "OK"
                enviar.Width = 60
                enviar.Height = 22
                enviar.Enabled = False
                botones.Add(enviar)
                AddHandler enviar.Click, AddressOf ClickButtonEnviar

                rechazar = New Button
                rechazar.Name = "rechazar_" & dataSplit(5) & "_" & p & "_" & dataSplit(4) & "_" & dataSplit(0) & "_" & dataSplit(7)
                rechazar.Text = "RECHAZAR"
                rechazar.Width = 78
                rechazar.Height = 28
                rechazar.Enabled = False
                button2.Add(rechazar)

                AddHandler rechazar.Click, AddressOf ClickButtonRechazar


                FLayoutP1.Controls.Add(labelFecha)
                FLayoutP1.Controls.Add(labelMedioDispersion)
                FLayoutP1.Controls.Add(labelValor)
                FLayoutP1.Controls.Add(labelTipo)
                FLayoutP1.Controls.Add(labelBanco)
                FLayoutP1.Controls.Add(chkBanco)
                FLayoutP1.Controls.Add(clave)
                FLayoutP1.Controls.Add(enviar)
                FLayoutP1.Controls.Add(rechazar)

                ' Set on every pass, but setting it once would have the same effect. It lets the
                ' panel scroll when rows exceed its height.
                FLayoutP1.AutoScroll = True
            Next

        Else
            ' A missing payload only shows this message; the form stays open with no rows.
            MessageBox.Show("PROBLEMA CONSULTANDO DISPERSIONES [R1]")
        End If
    End Sub

    ''' <summary>
    ''' InStr returns 0 when the typed character is neither a digit nor backspace. Such a character
    ''' is replaced with the null character, so only digits and deletions reach the key box.
    ''' </summary>
    Public Sub clave_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

         If InStr(1, "0123456789" & vbBack, e.KeyChar) = 0 Then
             e.KeyChar = ControlChars.NullChar
         End If
     End Sub


    ''' <summary>
    ''' Right-clicking the key box only shows a notice; no other action is taken here.
    ''' </summary>
    Public Sub clave_mouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If (e.Button() = Windows.Forms.MouseButtons.Right) Then
            MessageBox.Show(("Evento desactivado!"), "WINPOS")
        End If
    End Sub


    ''' <summary>
    ''' Rejects one record after a confirmation prompt. The row index (token 2) selects the key box,
    ''' and the record id (token 4) goes to the service. An empty or blank key stops the handler
    ''' before any connection is opened and returns focus to that row's key box.
    ''' </summary>
    Public Sub ClickButtonRechazar(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim boton As Button = CType(sender, Button)
        Dim dataNameButon As String() = Split(boton.Name, "_")

        Dim clave As String

        If textBoxes(Convert.ToInt32(dataNameButon(2))).Text.Trim().Equals("") Then
            MessageBox.Show("POR FAVOR DIGITE LA CLAVE", "DATOS INCOMPLETOS")
            textBoxes(Convert.ToInt32(dataNameButon(2))).Focus()
            Return
        End If

        Dim accionCentroAcopio As String

        ' The record type ACEPTACION is worded as ENTREGA in the prompt; any other type is shown
        ' as is. Token 3 supplies the amount.
        If dataNameButon(1).Trim().ToString().Equals("ACEPTACION") Then
            accionCentroAcopio = "ENTREGA"
        Else
            accionCentroAcopio = dataNameButon(1)
        End If

        Dim respMsgBox As MsgBoxResult = MsgBox("Va a rechazar la " & accionCentroAcopio & " de dinero del centro de acopio por valor de $ " & dataNameButon(3) & " Está seguro?", MsgBoxStyle.OkCancel, "Confirmación")

        If respMsgBox = MsgBoxResult.Ok Then

            Try

                ' Each click opens its own channel using the host and port from Principal. If the
                ' connection fails, the user is returned to Principal.
                Dim channel As New com.bridator.iso.Channel(Principal.host, Principal.port)
                If channel.connect() Then

                    Dim servicioDispersion As New com.bridator.obdarix.ControlDispersion(channel)
                    Dim terminalId As String = Principal.dtoLogin.getTerminalId
                    Dim dto As New com.bridator.obdarix.dto.ControlDispersionDTO
                    ' Same row index as in the emptiness check above. Parsing it as Int16 gives
                    ' the same value for any index below 32768.
                    clave = textBoxes(Convert.ToInt16(dataNameButon(2))).Text.Trim
                    Dim dataResponse As String
                    Dim newClave As String = ""
                    ' The typed key is sent as the lowercase hex MD5 of its UTF-8 bytes, 32
                    ' characters long. Each byte's "x" format can produce a single digit, so
                    ' PadLeft restores two. Example: byte 10 becomes "a" and then "0a".
                    Dim MD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
                    Dim md5bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(clave)
                    Dim hashmd5() As Byte
                    hashmd5 = MD5.ComputeHash(md5bytes)
                    MD5.Clear()
                    Dim i As Integer
                    For i = 0 To hashmd5.Length - 1
                        newClave += hashmd5(i).ToString("x").PadLeft(2, "0")
                    Next


                    dto = servicioDispersion.rechazarDispersion(dataNameButon(4).Trim(), terminalId.Trim(), newClave)
                    dataResponse = dto.getResponse
                    ' "00" means success and closes the form. "99" shows the server's error text,
                    ' or D1 when none came back. Any other code shows D2.
                    If dataResponse.Trim().Equals("00") Then
                        MessageBox.Show("Transacción Rechazada Exitosamente")
                        Me.Close()
                    Else
                        If dto.getResponse.Equals("99") Then
                            If dto.getError IsNot Nothing Then
                                MessageBox.Show(dto.getError)
                            Else
                                MessageBox.Show("OCURRIÓ UN PROBLEMA DURANTE LA CONSULTA DE DISPERSIONES [D1]")
                            End If

                        Else
                            MessageBox.Show("OCURRIÓ UN PROBLEMA DURANTE LA CONSULTA DE DISPERSIONES [D2]")
                        End If
                    End If

                Else
                    MessageBox.Show("NO SE ESTABLECIÓ COMUNICACIÓN CON EL SERVIDOR")
                    Principal.Show()
                    Me.Close()
                End If

            Catch ex As Exception
                MessageBox.Show("OCURRIÓ UN PROBLEMA MIENTRAS SE GUARDABA LA DISPERSIÓN")
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Accepts one record. It uses the same validation, key hashing and response-code handling as
    ''' ClickButtonRechazar, but calls aceptarDispersion and, on success, prints a receipt instead
    ''' of only closing.
    ''' </summary>
    Public Sub ClickButtonEnviar(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim boton As Button = CType(sender, Button)
        Dim dataNameButon As String() = Split(boton.Name, "_")

        Dim clave As String

        If textBoxes(Convert.ToInt32(dataNameButon(2))).Text.Trim().Equals("") Then
            MessageBox.Show("POR FAVOR DIGITE LA CLAVE", "DATOS INCOMPLETOS")
            textBoxes(Convert.ToInt32(dataNameButon(2))).Focus()
            Return
        End If

        Dim accionCentroAcopio As String

        If dataNameButon(1).Trim().ToString().Equals("ACEPTACION") Then
            accionCentroAcopio = "ENTREGA"
        Else
            accionCentroAcopio = dataNameButon(1)
        End If

        Dim respMsgBox As MsgBoxResult = MsgBox("Va a aceptar la " & accionCentroAcopio & " de dinero del centro de acopio por valor de $ " & dataNameButon(3) & " Está seguro?", MsgBoxStyle.OkCancel, "Confirmación")

        If respMsgBox = MsgBoxResult.Ok Then

            Try

                Dim channel As New com.bridator.iso.Channel(Principal.host, Principal.port)
                If channel.connect() Then

                    Dim servicioDispersion As New com.bridator.obdarix.ControlDispersion(channel)
                    Dim terminalId As String = Principal.dtoLogin.getTerminalId
                    Dim dto As New com.bridator.obdarix.dto.ControlDispersionDTO
                    clave = textBoxes(Convert.ToInt16(dataNameButon(2))).Text.Trim
                    Dim dataResponse As String
                    Dim newClave As String = ""
                    Dim MD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
                    Dim tique As New TiqueteDispersion
                    Dim md5bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(clave)
                    Dim hashmd5() As Byte
                    hashmd5 = MD5.ComputeHash(md5bytes)
                    MD5.Clear()
                    Dim i As Integer
                    For i = 0 To hashmd5.Length - 1
                        newClave += hashmd5(i).ToString("x").PadLeft(2, "0")
                    Next


                    ' Token 4 is the record id (field 0 of the response), and newClave is the
                    ' hashed key built above.
                    dto = servicioDispersion.aceptarDispersion(dataNameButon(4).Trim(), terminalId.Trim(), newClave)
                    dataResponse = dto.getResponse
                    If dataResponse.Trim().Equals("00") Then
                        ' On success, the service's data response is shown to the user and then
                        ' reused for the ticket.
                        MessageBox.Show(dto.getDataresponse)
                        tique.Fecha = Date.Today
                        tique.Destino = Principal.dtoLogin.getNombre
                        ' Token 5 is field 7 of the record, the text shown in that row's bank
                        ' label.
                        tique.CentroAcopio = dataNameButon(5)
                        ' The transaction id is whatever text remains after the literal success
                        ' prefix is removed. If the server's wording differs, the full message is
                        ' stored instead.
                        tique.IdTransaccion = dto.getDataresponse.Replace("Transaccion exitosa ID TRX ", "")
                        tique.Valor = dataNameButon(3)
                        ' The report resource and the data source are set before the viewer is
                        ' shown, so it opens already bound to this ticket. This form closes first.
                        VisorTiqueteDispersion.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.ReporteAceptacion.rdlc"
                        VisorTiqueteDispersion.TiqueteDispersionBindingSource.DataSource = tique
                        Me.Close()
                        VisorTiqueteDispersion.Show()
                    Else
                        If dto.getResponse.Equals("99") Then
                            If dto.getError IsNot Nothing Then
                                MessageBox.Show(dto.getError)
                            Else
                                MessageBox.Show("OCURRIÓ UN PROBLEMA DURANTE LA CONSULTA DE DISPERSIONES [D1]")
                            End If

                        Else
                            MessageBox.Show("OCURRIÓ UN PROBLEMA DURANTE LA CONSULTA DE DISPERSIONES [D2]")
                        End If
                    End If

                Else
                    MessageBox.Show("NO SE ESTABLECIÓ COMUNICACIÓN CON EL SERVIDOR")
                    Principal.Show()
                    Me.Close()
                End If

            Catch ex As Exception
                MessageBox.Show("OCURRIÓ UN PROBLEMA MIENTRAS SE GUARDABA LA DISPERSIÓN")
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Each row's checkbox toggles independently, so several rows can be enabled at once. Checking
    ''' clears the key box, enables it and both buttons, and moves focus to it. Unchecking clears
    ''' the key box and disables all three again.
    ''' </summary>
    Protected Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim butonChk As CheckBox = CType(sender, CheckBox)
        Dim dataNameButon As String() = Split(butonChk.Name, "_")

        If butonChk.Checked Then
            button2(Convert.ToInt32(dataNameButon(2))).Enabled = True
            botones(Convert.ToInt32(dataNameButon(2))).Enabled = True
            textBoxes(Convert.ToInt32(dataNameButon(2))).Text = ""
            textBoxes(Convert.ToInt32(dataNameButon(2))).Enabled = True
            textBoxes(Convert.ToInt32(dataNameButon(2))).Focus()
        Else
            textBoxes(Convert.ToUInt32(dataNameButon(2))).Text = ""
            botones(Convert.ToInt32(dataNameButon(2))).Enabled = False
            textBoxes(Convert.ToInt32(dataNameButon(2))).Enabled = False
            button2(Convert.ToInt32(dataNameButon(2))).Enabled = False
        End If

    End Sub
 

    ''' <summary>
    ''' Loading the form immediately queries the server, so rows appear before the form is first
    ''' shown.
    ''' </summary>
    Private Sub ControlDispersion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        consultarDispersion()
    End Sub

    ''' <summary>
    ''' Fetches the pending records for this terminal and passes them to controlarDispersion. On
    ''' "00" without data it shows D0 and the form stays open empty. On "99" with an error text, it
    ''' shows that text, opens MenuEfectivo and closes. On "99" without one, it shows D1 and stays.
    ''' Any other code, or a failed connection, returns the user to Principal.
    ''' </summary>
    Private Sub consultarDispersion()

        Dim channel As New com.bridator.iso.Channel(Principal.host, Principal.port)

        If channel.connect() Then

            Dim servicioDispersion As New com.bridator.obdarix.ControlDispersion(channel)
            Dim dto As New com.bridator.obdarix.dto.ControlDispersionDTO
            Dim terminalId As String = Principal.dtoLogin.getTerminalId()
            dto = servicioDispersion.ConsultarDispersion(terminalId.Trim())

            If dto.getResponse().Equals("00") Then

                If dto.getDataresponse IsNot Nothing Then
                    controlarDispersion(dto.getDataresponse)
                Else
                    MessageBox.Show("OCURRIO UN PROBLEMA DURANTE LA CONSULTA DE LAS DISPERSIONES [D0]")
                End If

            ElseIf dto.getResponse.Equals("99") Then
                If dto.getError IsNot Nothing Then
                    MessageBox.Show(dto.getError)
                    MenuEfectivo.Show()
                    Me.Close()
                Else
                    MessageBox.Show("OCURRÍO UN PROBLEMA DURANTE LA CONSULTA DE DISPERSIONES [D1]")
                End If


            Else
                MessageBox.Show("OCURRIÓ UN PROBLEMA DURANTE LA CONSULTA DE LAS DISPERSIONES, INTENTE NUEVAMENTE [D2]")
                Principal.Show()
                Me.Close()
            End If

        Else
            MessageBox.Show("NO SE ESTABLECIÓ COMUNICACIÓN CON EL SERVIDOR")
            Principal.Show()
            Me.Close()
        End If

        ' Called on every path, including after Close, to force a repaint of any invalidated
        ' areas.
        Update()

    End Sub
  
End Class
