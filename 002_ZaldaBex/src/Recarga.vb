Imports com.bridator.obdarix.dto

''' <summary>
''' Mobile top-up screen. Load lists the operators, and confirming sends one top-up and shows its
''' receipt.
''' </summary>
Public Class Recarga
    ''' <summary>
    ''' Receipt data for this form instance, bound to the viewer on success.
    ''' </summary>
    Dim tiquete As New Tiquete

    ''' <summary>
    ''' Operators are listed for the logged-in point of sale, and null entries are skipped. Each
    ''' ItemCombo's Codigo is later sent as the operator code, and its Descripcion is shown.
    ''' </summary>
    Private Sub Recarga_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim terminal As New com.bridator.obdarix.Recarga(Principal.host, Principal.port)
        Dim operadores As ProductoDTO() = terminal.getOperadores(Principal.dtoLogin.getPuntodeventaId)
        Dim items As New ArrayList
        If Not operadores Is Nothing Then
            For i = 0 To operadores.Length - 1
                If Not operadores(i) Is Nothing Then
                    items.Add(New ItemCombo(operadores(i).getCodigo, operadores(i).getDescripcion))
                End If
            Next
        End If
        operadorComboBox.DisplayMember = "Descripcion"
        operadorComboBox.ValueMember = "Codigo"
        operadorComboBox.Items.AddRange(items.ToArray)
    End Sub

    ''' <summary>
    ''' Checks run in order: operator, number, value, key. The first one that fails shows its
    ''' message and returns before any request is built or sent.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim terminal As com.bridator.obdarix.Recarga
        Dim operador As ItemCombo
        Dim request As New RecargaRequestDTO
        Dim respuesta As RecargaResponseDTO
        terminal = New com.bridator.obdarix.Recarga(Principal.host, Principal.port)
        If operadorComboBox.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar un Operador")
            Return
        End If
        operador = operadorComboBox.SelectedItem
        ' At least 10 characters are needed after trimming, so longer numbers also pass.
        If numeroTextBox.Text.Trim.Length < 10 Then
            MsgBox("Debe digitar el numero celular a recargar")
            Return
        End If
        ' OrElse lets the parse run only on non-empty text; a value of "0" fails the
        ' greater-than-zero check.
        If valorTextBox.Text.Trim.Length = 0 OrElse Integer.Parse(valorTextBox.Text.Trim) <= 0 Then
            MsgBox("Debe digitar el valor de la recarga")
            Return
        End If
        If claveTextBox.Text.Trim.Length = 0 Then
            MsgBox("Debe digitar su clave de venta")
            Return
        End If
        Try
            request.setNumero(numeroTextBox.Text.Trim)
            request.setValor(Integer.Parse(valorTextBox.Text.Trim))
            request.setClave(claveTextBox.Text.Trim)
            request.setCodigoOperador(operador.Codigo)
            request.setComercioId(Principal.dtoLogin.getComercioId)
            request.setPuntodeventaId(Principal.dtoLogin.getPuntodeventaId)
            request.setTerminalId(Principal.dtoLogin.getTerminalId)
            ' As in Pines, the trace is copied before traceUp, so the request carries the old value.
            request.setTrace(Principal.trace.ToString)
            ' The confirmation repeats the value, number and operator; Cancel sends nothing and
            ' leaves the trace unchanged.
            Dim resp = MsgBox("Recargará $ " & valorTextBox.Text.Trim & " al celular " & numeroTextBox.Text.Trim & " de " & operador.Descripcion & ", Esta seguro ? ", MsgBoxStyle.OkCancel, "Confirmacion de Recarga")
            If resp = MsgBoxResult.Ok Then
                ' The trace is raised only once the user accepts, right before sending, so every
                ' confirmed send moves it on whatever the outcome.
                Principal.traceUp()
                respuesta = terminal.sendRecharge(request)
                ' "00" is success; any other state shows the error code and leaves the form open
                ' with its fields for another try.
                If respuesta.getEstado.Equals("00") Then
                    ' The key that was just accepted is saved into the login data.
                    Principal.dtoLogin.setClave(claveTextBox.Text)
                    tiquete.Encabezado = "RECARGA " & operador.Descripcion
                    tiquete.Id = respuesta.getIdTransaccion
                    ' For number 3001234567 and value 5000 the body reads "CELULAR:   3001234567",
                    ' "VALOR:   $ 5000" and "TRANSACCION:   " plus the id, each joined by vbLf &
                    ' vbCr.
                    tiquete.Cuerpo = "CELULAR:   " & request.getNumero & vbLf & vbCr & "VALOR:   $ " & request.getValor & vbLf & vbCr & "TRANSACCION:   " & respuesta.getIdTransaccion
                    tiquete.Intrucciones = ""
                    tiquete.Piedepagina = ""
                    MsgBox("Recarga Exitosa " & operador.Descripcion & " Id Transaccion : " & respuesta.getIdTransaccion)
                    ' The embedded report and its data source are set before Show, so the viewer
                    ' renders this form's ticket.
                    VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecargaInforme.rdlc"
                    VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                    VisorTiquetes.Show()
                    ' Only this form closes; the receipt viewer stays on screen.
                    Close()
                Else
                    MsgBox("Error en la Recarga ERR:" & respuesta.getError())
                End If
            Else
                MsgBox(" Ha Cancelado la Recarga")
            End If
        Catch ex As Exception
            MsgBox("Ha Ocurrido un error " & ex.Message)
        End Try
    End Sub

    Private Sub numeroTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numeroTextBox.KeyPress, valorTextBox.KeyPress, claveTextBox.KeyPress
        ' Only digits and backspace reach the boxes; every other typed character is swallowed.
        If Char.IsDigit(e.KeyChar) = True Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closing here sends nothing, and the trace is left as it was.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Right-clicking any input field only shows a notice.
    ''' </summary>
    Private Sub claveTextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles operadorComboBox.MouseDown, numeroTextBox.MouseDown, valorTextBox.MouseDown, claveTextBox.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
            Return
        End If
    End Sub

End Class
