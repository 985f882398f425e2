' A Windows Forms screen for paying a bill against an agreement code (iac), two references, an
' amount and a date. The values arrive one after another in iacText: each Leave appends a segment
' to dataiac, and Enter assembles the segments into the labels. When nothing has been collected
' and the text starts with "415", Comunes.leeIAC splits it instead. Entering the phone or amount
' box runs buscarConvenioIAC, which fills recaudoInfo through RecaudoZenrolix. okPagar_Click then
' validates, asks for confirmation, sends the payment and shows the ticket. The handlers share
' dataiac, flag, valor and timePressIni, so Facturas_Load has to run before any of them.
Imports com.bridator.obdarix
Imports com.bridator.obdarix.dto
Imports System.Threading

Public Class Facturas

    ''' <summary>
    ''' Agreement data from consultarConvenioIAC. It is only filled when the lookup returns error id
    ''' "0". okPagar_Click passes it unchanged to pagarWithIAC.
    ''' </summary>
    Public recaudoInfo As RecaudoZenrolixDTO
    Public iac As String
    Public referencia1 As String
    Public referencia2 As String
    ''' <summary>
    ''' Amount as text. It comes from segment 3, from leeIAC or from valorText_Leave. It is blanked
    ''' when the two amount boxes differ. Before anything sets it, it is Nothing.
    ''' </summary>
    Public valor As String
    Public str_valorConfirm As String
    Public fecha As String
    ''' <summary>
    ''' Segments collected from iacText in order: 0 is the agreement code, 1 is reference 1, 2 is
    ''' reference 2, 3 is the amount and 4 is the date. Created in Facturas_Load and emptied by the
    ''' key-timing reset in iactext_keyup.
    ''' </summary>
    Public dataiac As List(Of String)
    ''' <summary>
    ''' 0 while segments are still being collected, 1 once Enter assembled them from dataiac, and 2
    ''' once Enter was pressed with no segments collected. When it is above 0, leaving the code box
    ''' runs the agreement lookup instead of storing a segment.
    ''' </summary>
    Public flag As Integer
    Public fecha_date As Date
    Dim debug As Boolean
    Dim timePress As Long
    ''' <summary>
    ''' Milliseconds since 1970 (UTC) of the last key-up in iacText. 0 means the next key-up starts
    ''' a new timing.
    ''' </summary>
    Dim timePressIni As Long
    Dim hilo As Thread

    ''' <summary>
    ''' Uses flag to choose between two jobs: looking up the agreement for a 13-character code, or
    ''' storing the typed text as the next segment. buscarConvenioIAC holds the same logic and
    ''' differs only in the message shown after an exception.
    ''' </summary>
    Private Sub iacText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles iacText.Leave
        If flag > 0 Then
            If iacText.Text.Trim.Length = 13 Then
                Dim recaudo As RecaudoZenrolix
                Try
                    recaudo = New RecaudoZenrolix(Principal.host, Principal.port)
                    ' Trimmed code plus the terminal id from the logged-in session. A non-"0"
                    ' error id shows the server message and closes the form.
                    recaudoInfo = recaudo.consultarConvenioIAC(iacText.Text.Trim, Principal.dtoLogin.getTerminalId())
                    If Not IsNothing(recaudoInfo) Then
                        If Not recaudoInfo.getIdError.Equals("0") Then
                            MessageBox.Show(recaudoInfo.getMensaje)
                            Me.Close()
                        Else
                            convenioLabel.Text = recaudoInfo.getNombreConvenio()
                        End If
                    Else
                        ' A lookup that returns nothing is handled like a failed call: the code
                        ' and the reference, date and amount labels are blanked, so the operator
                        ' starts the reading again.
                        iacText.Text = ""
                        iacText.Focus()
                        lb_info_ref1.Text = ""
                        lb_info_ref2.Text = ""
                        lb_info_fecha.Text = ""
                        lb_info_valor.Text = ""
                        MsgBox("CONVENIO NO ENCONTRADO")
                    End If

                Catch ex As Exception
                    iacText.Text = ""
                    iacText.Focus()
                    lb_info_ref1.Text = ""
                    lb_info_ref2.Text = ""
                    lb_info_fecha.Text = ""
                    lb_info_valor.Text = ""
                    MsgBox("CONVENIO NO ENCONTRADO")
                End Try
            End If
        Else
            ' Returns when there is nothing to store: an empty list together with an empty field.
            If dataiac.Count <= 0 And iacText.Text.Trim.Length = 0 Then
                Exit Sub
            End If
            ' All three branches append the text. So every case that passes the check above adds a
            ' segment, including an empty field when segments already exist.
            If dataiac.Count = 0 And iacText.Text.Trim.Length = 13 Then
                dataiac.Add(iacText.Text)
            ElseIf dataiac.Count = 1 And iacText.Text.Trim.Length > 1 Then
                dataiac.Add(iacText.Text)
            Else
                dataiac.Add(iacText.Text)
            End If

            ' Clears the box so the next segment is typed into an empty field. The timer is reset
            ' so that segment's first key starts a new timing.
            iacText.Clear()
            iacText.Focus()
            timePressIni = 0

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnular.Click
        Me.Close()
    End Sub

    Public Function CadenaSinCerosIzq(ByVal sEntrada As String) As String
        ' Genera una cadena sin ceros a la izquierda de una cadena, para lograrlo
        ' se reocorre la cadena de entrada hasta que se encuentre el primer carácter
        ' diferente de cero, y el resto de caracteres que quedan a la izquierda, 
        ' es lo que retornará en la cadena

        Dim i As Integer
        Dim sCadena As String
        With Me
            ' Recorre la cadena de entrada para retirar los ceros a la izquierda
            For i = 1 To Len(sEntrada)
                If Mid(sEntrada, i, 1) <> "0" Then
                    sCadena = Mid(sEntrada, i)
                    Exit For
                End If
            Next i
            ' With no non-zero character (all zeros or an empty input), sCadena is never assigned
            ' and the function returns Nothing. For example, "000450" gives "450".
            CadenaSinCerosIzq = sCadena
        End With
    End Function

    ''' <summary>
    ''' The checks run in a fixed order: code length 13, matching amount boxes, a parseable amount,
    ''' reference 1 longer than 4 characters, a non-empty amount, an integer part present, an amount
    ''' of at least 0, a full-length phone and a key of at least 5 characters. Only after all of
    ''' them does the confirmation dialog open and the payment get sent.
    ''' </summary>
    Private Sub okPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okPagar.Click
        Dim valorFlag As Boolean = False
        Dim recaudo As RecaudoZenrolix
        Dim responseRecaudo As ResponseZenrolixDTO

        Dim i As Integer
        Dim digitoReferencia2 As Integer

        Dim strValor As String


        ' Works on a copy so the integer part can be cut out while valor keeps the decimals. If
        ' valor is Nothing, the Contains call below throws and the catch shows "Digite un valor
        ' valido".
        strValor = valor
        recaudo = New RecaudoZenrolix(Principal.host, Principal.port)
        Dim obj_tiquete As New Tiquete

        If Me.iacText.Text.Trim.Length = 13 Then
            Dim valorInt As Double

            Try
                ' The boxes are visible only when the amount was typed by hand, so a read-in
                ' amount skips this comparison. This repeats the check in valorConfirm_Leave with
                ' trimmed text.
                If valorConfirm.Visible Then
                    If Not valorConfirm.Text.Trim.Equals(valorText.Text.Trim) Then
                        MsgBox("Valores no coinciden, por favor verifique")
                        valorText.Focus()
                        valorText.Text = ""
                        valorText.PasswordChar = vbNullChar
                        valorConfirm.Text = ""
                        valorConfirm.PasswordChar = vbNullChar
                        valor = ""
                        Exit Sub
                    End If
                End If

                ' Keeps only the part before the first point, for the integer-part check below.
                ' For example, "0012.50" gives strValor "0012", and ".50" gives "", which is
                ' rejected further down.
                If strValor.Contains(".") Then
                    i = InStr(strValor, ".")
                    digitoReferencia2 = InStrRev(strValor, ".")
                    strValor = Mid(strValor, 1, i - 1)
                    valorFlag = True
                End If
                ' Parses the full amount, decimals included. Text that cannot be parsed ends the
                ' click here, before the button is disabled.
                valorInt = Double.Parse(valor)
            Catch ex As Exception
                MsgBox("Digite un valor valido")
                Exit Sub
            End Try


            ' Disables the button while the payment is handled. Each rejection below re-enables
            ' it, and so does the end of the method.
            okPagar.Enabled = False

            If (lb_info_ref1.Text.Trim.Length > 4) Then
                If (valor.Trim.Length >= 1) Then
                    If (valorFlag And strValor.Trim.Length <= 0) Then
                        okPagar.Enabled = True
                        MsgBox("Digite en el campo valor, una cifra válida")
                    Else

                        If Not strValor.Equals("") Then
                            If (valorInt >= 0) Then

                                If txtCelular.Text.Trim.Length > 0 Then


                                    ' The phone must reach the box's MaxLength. The message states
                                    ' 10 digits, but the length is taken from the control.
                                    If txtCelular.Text.Trim.Length >= txtCelular.MaxLength Then

                                        If (claveText.Text.Trim.Length >= 5) Then
                                            Dim confirmacion = New DialogoConfirmacionRecaudoCodigoDeBarras()

                                            Dim valorlimpio = valor.Trim()
                                            ' The amount sent to the server has its leading zeros
                                            ' removed and a zero added back in front of a bare
                                            ' decimal or an empty result. For example, "0.50"
                                            ' becomes ".50" and then "0.50", and "000" becomes ""
                                            ' and then "0".
                                            Dim valor_negocio As String = valorlimpio.TrimStart("0")
                                            If valor_negocio.Length = 0 OrElse valor_negocio.StartsWith(".") Then valor_negocio = "0" & valor_negocio

                                            ' Val reads the leading number of the text for display
                                            ' only. The server receives valor_negocio, not this
                                            ' value.
                                            Dim valor_conf As Double = Val(valor)

                                            confirmacion.lblFactura.Text = convenioLabel.Text.Trim
                                            If lb_info_ref2.Text.Trim.Equals("") Then
                                                confirmacion.lblReferencia1.Text = lb_info_ref1.Text
                                                confirmacion.lblReferencia2.Text = ""
                                            Else
                                                confirmacion.lblReferencia1.Text = lb_info_ref1.Text
                                                confirmacion.lblReferencia2.Text = lb_info_ref2.Text
                                            End If
                                            confirmacion.lblValor.Text = Format(valor_conf, "$ ###,###,###.##")
                                            ' Nothing is sent unless the operator accepts the
                                            ' dialog. Any other result clears the form and closes
                                            ' it.
                                            Dim result As DialogResult = confirmacion.ShowDialog()

                                            If result = DialogResult.OK Then
                                                ' The key is stored in the session object first
                                                ' because pagarWithIAC takes the whole dtoLogin.
                                                Principal.dtoLogin.setClave(claveText.Text.Trim())
                                                ' Sends the session, the agreement data, the label
                                                ' texts and the trace taken from the session. The
                                                ' labels, not the fields, hold the references and
                                                ' the date used here.
                                                responseRecaudo = recaudo.pagarWithIAC(Principal.dtoLogin, recaudoInfo, lb_info_ref1.Text, lb_info_ref2.Text, valor_negocio, lb_info_fecha.Text, Principal.dtoLogin.getTrace(), txtCelular.Text.Trim())

                                                If Not IsNothing(responseRecaudo) Then
                                                    ' Estado "00" is the only success case. Any other
                                                    ' value shows the server error and closes the form.
                                                    If responseRecaudo.getEstado.Equals("00") Then
                                                        MsgBox("Transaccion Exitosa")
                                                        obj_tiquete.Encabezado = "ZENROLIX" & vbLf & vbCr & "OBDARIX" & vbLf & vbCr & vbLf & vbCr & "TRANSACCION EXITOSA" & vbLf & vbCr
                                                        obj_tiquete.Fecha = responseRecaudo.getFecha
                                                        obj_tiquete.Hora = responseRecaudo.getHora
                                                        obj_tiquete.Terminal = Principal.dtoLogin.getTerminalId
                                                        obj_tiquete.Convenio = convenioLabel.Text
                                                        obj_tiquete.CodigoConvenio = iacText.Text
                                                        obj_tiquete.Referencia1 = lb_info_ref1.Text
                                                        obj_tiquete.Referencia2 = lb_info_ref2.Text
                                                        obj_tiquete.Valor = valor_negocio
                                                        obj_tiquete.Usuario = Principal.dtoLogin.getNombre
                                                        obj_tiquete.IdRecaudo = responseRecaudo.getTalon
                                                        obj_tiquete.Intrucciones = "Para información adicional comunicarse: En Bogotá 5550123" & vbLf & vbCr & "Resto del País 01 8000 555012"
                                                        obj_tiquete.Id = responseRecaudo.getIdTransaccion

                                                        ' Binds the ticket object to the embedded report and
                                                        ' opens the viewer before this form closes.
                                                        VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecaudoInforme.rdlc"
                                                        VisorTiquetes.TiqueteBindingSource.DataSource = obj_tiquete
                                                        VisorTiquetes.Show()
                                                        Me.Close()

                                                    Else
                                                        okPagar.Enabled = True
                                                        MsgBox(responseRecaudo.getError)
                                                        Me.Close()
                                                    End If

                                                Else
                                                    okPagar.Enabled = True
                                                    MsgBox("No se recibio respuesta del servidor")
                                                End If
                                            Else
                                                ' Cancelling resets every input and the segment list
                                                ' before closing.
                                                okPagar.Enabled = True
                                                MsgBox("Ha cancelado el pago de la factura")
                                                iacText.Clear()
                                                lb_info_ref1.Text = ""
                                                lb_info_ref2.Text = ""
                                                lb_info_fecha.Text = ""
                                                lb_info_valor.Text = ""
                                                valorText.Clear()
                                                txtCelular.Clear()

                                                valorConfirm.Clear()
                                                iacText.Enabled = True
                                                iacText.ReadOnly = False
                                                valorText.Visible = False
                                                valorConfirm.Visible = False
                                                dataiac.Clear()
                                                Me.Close()
                                            End If
                                        Else
                                            okPagar.Enabled = True
                                            MsgBox("Debe ingresar clave de aliado")
                                        End If
                                    Else
                                        MsgBox("El celular debe contener 10 dígitos")
                                    End If
                                Else
                                    MsgBox("Debe ingresar el celular")
                                End If
                            Else
                                okPagar.Enabled = True
                                MsgBox("Digite en el campo valor, una cifra válida")
                            End If
                        Else
                            okPagar.Enabled = True
                            MsgBox("Digite un valor entero en el campo valor")
                        End If
                    End If
                Else
                    okPagar.Enabled = True
                    MsgBox("Valor Incorrecto")
                End If
            Else
                okPagar.Enabled = True
                MsgBox("Referencia 1 Incorrecta")
            End If
        Else
            okPagar.Enabled = True
            MsgBox("Codigo de Convenio Incorrecto")

        End If

        ' Reached on every path except the two early exits above, so the key is never kept after
        ' an attempt.
        claveText.Clear()
        okPagar.Enabled = True

    End Sub


    ''' <summary>
    ''' Locks the code and date boxes, and the amount box if it already has text. When the entered
    ''' date is not recognised, the date label is set to today. The local fecha hides the field of
    ''' the same name, so the field is not changed here.
    ''' </summary>
    Private Sub fechaText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechaText.Leave
        iacText.ReadOnly = True
        If valorText.Text.Trim.Length > 0 Then
            valorText.ReadOnly = True
        End If
        fechaText.ReadOnly = True
        Dim fecha As String
        ' The trimmed text is passed through Format. Only a result IsDate rejects changes the
        ' label. A valid date leaves the label as it was.
        fecha = Format(fechaText.Text.Trim, "ddmmyyyy")
        If Not IsDate(fecha) Then
            lb_info_fecha.Text = DateTime.Now.ToString("ddMMyyyy")
        End If
    End Sub


    ''' <summary>
    ''' Filters keys and, on Enter, finishes the reading. Collected segments are mapped to the code,
    ''' references, amount and date. With no segments, text starting with "415" is sent to leeIAC to
    ''' be split.
    ''' </summary>
    Private Sub iacText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iacText.KeyPress
        'Sololo pemitira numeros
        If InStr(1, "0123456789." & vbTab & ControlChars.Back & vbCr, e.KeyChar) = 0 Then
            'este if evita que se pueda pegar texto en el campo valor
            e.KeyChar = ""
        End If


        ' Enter has to pass the filter above, which is why the carriage return is in the allowed
        ' list.
        If e.KeyChar = ControlChars.Cr Then
            ' Text still in the box is added as the last segment, because no Leave has stored it
            ' yet.
            If dataiac.Count > 0 Then
                If iacText.Text.Trim.Length > 0 Then
                    dataiac.Add(Me.iacText.Text)
                End If

                ' Setting flag to 1 turns later Leave and Enter events of the code and amount
                ' boxes into agreement lookups instead of segment storage.
                flag = 1
                iacText.Text = ""
                ' Segment 0 is always the code. With only one segment, the method returns here,
                ' leaving references, amount and date unset.
                iacText.Text = dataiac(0)
                iacText.Enabled = False

                If dataiac.Count > 1 Then
                    referencia1 = dataiac(1)
                    lb_info_ref1.Text = dataiac(1)
                Else
                    Exit Sub
                End If
                If dataiac.Count > 2 Then
                    referencia2 = dataiac(2)
                    lb_info_ref2.Text = dataiac(2)
                End If

                If dataiac.Count > 3 Then
                    ' A read amount of ".00" is stored as "0.00". Any other value is kept as read
                    ' and shown formatted in the amount label.
                    If dataiac(3).Equals(".00") Then
                        valor = "0.00"
                    Else
                        valor = dataiac(3)
                    End If
                    lb_info_valor.Text = Format(Val(valor), "$ ###,###,###.##")
                    'dejar este focus para que continue con la validacion cuando el valor este por defecto
                    txtCelular.Focus()
                Else
                    ' Without an amount segment, the hidden amount and confirmation boxes are
                    ' shown so the operator types it. valorText_Leave and valorConfirm_Leave then
                    ' set valor.
                    valorText.Visible = True
                    valorConfirm.Visible = True
                    lbl_valor_confirm.Visible = True
                    lb_info_valor.Visible = False
                    valorText.Text = valor
                    valorText.Focus()
                End If

                ' Segment 4 is the date. Without it, today's date is shown in the ddMMyyyy form
                ' the payment call receives through lb_info_fecha.
                If dataiac.Count > 4 Then
                    fecha = dataiac(4)
                    lb_info_fecha.Text = dataiac(4)
                Else

                    lb_info_fecha.Text = DateTime.Now.ToString("ddMMyyyy")

                End If


            Else
                Dim comunesSrv As Comunes
                Dim convenio As ConvenioDTO
                ' Text that does not start with "415" only sets flag to 2 and leaves the fields
                ' untouched.
                flag = 2
                If iacText.Text.StartsWith("415") Then
                    'Calcular valor de la cadena IAC.

                    comunesSrv = New Comunes(Principal.host, Principal.port)
                    ' leeIAC returns the split parts. A missing result or a non-"0" error id
                    ' closes the form.
                    convenio = comunesSrv.leeIAC(iacText.Text, Principal.dtoLogin.getTerminalId)
                    If convenio Is Nothing Then
                        MessageBox.Show("Error consultando convenio")
                        Me.Close()
                    ElseIf Not convenio.getIderror.Equals("0") Then
                        MessageBox.Show(convenio.getMensaje)
                        Me.Close()
                    Else

                        If Not IsNothing(convenio) Then
                            iacText.Text = convenio.getIac

                            'Recoger los datos del IAC.
                            iac = convenio.getIac()
                            referencia1 = convenio.getRef1
                            referencia2 = convenio.getRef2
                            valor = convenio.getValor
                            fecha = convenio.getFecha
                            ' A missing date becomes today in ddMMyyyy.
                            If fecha Is Nothing Then
                                fecha = DateTime.Now.ToString("ddMMyyyy")
                            End If

                            iacText.Enabled = False
                            lb_info_ref1.Text = referencia1
                            lb_info_ref2.Text = referencia2
                            lb_info_fecha.Text = fecha

                            ' A returned amount goes straight to the label and focus moves to the
                            ' phone box. Without one, the manual amount boxes are shown as in the
                            ' segment path.
                            If Not IsNothing(valor) Then
                                Dim valor_formato As Double = Val(valor)
                                lb_info_valor.Text = Format(valor_formato, "$ ###,###,###.##")
                                txtCelular.Focus()
                            Else
                                valorText.Visible = True
                                valorConfirm.Visible = True
                                lbl_valor_confirm.Visible = True
                                lb_info_valor.Visible = False
                                valorText.Text = valor
                                valorText.Focus()
                                lb_info_fecha.Text = DateTime.Now.ToString("ddMMyyyy")
                            End If


                        Else
                            iacText.Clear()
                            lb_info_ref1.Text = ""
                            lb_info_ref2.Text = ""
                            lb_info_fecha.Text = ""
                            lb_info_valor.Text = ""
                            lbl_valor_confirm.Visible = False
                            valorText.Visible = False
                            valorConfirm.Visible = False


                            MsgBox(convenio.getMensaje)
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Accepts digits, one point and backspace. After the point, MaxLength becomes the current
    ''' length plus 3, which leaves room for the point and two decimals. For example, "125" followed
    ''' by "." allows up to "125.45".
    ''' </summary>
    Private Sub valorText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valorText.KeyPress
        If InStr(1, "0123456789." & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "." And valorText.Text.Contains(".") Then
            e.KeyChar = ""
        ElseIf e.KeyChar = "." Then
            valorText.MaxLength = valorText.Text.Length + 3
        End If

        ' A leading zero is rejected while the box is empty, so a typed amount cannot start with
        ' 0.
        If e.KeyChar = "0" And valorText.Text.Trim.Length < 1 Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' The same rules as valorText_KeyPress, applied to the confirmation box.
    ''' </summary>
    Private Sub valorConfirm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valorConfirm.KeyPress
        If InStr(1, "0123456789." & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "." And valorConfirm.Text.Contains(".") Then
            e.KeyChar = ""
        ElseIf e.KeyChar = "." Then
            valorConfirm.MaxLength = valorConfirm.Text.Length + 3
        End If

        If e.KeyChar = "0" And valorConfirm.Text.Trim.Length < 1 Then
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Accepts only digits and backspace.
    ''' </summary>
    Private Sub ref2Text_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' On Enter, appends the code box text and copies segments 1 to 4 into the fields and labels.
    ''' It stops at the first missing segment, so the later fields keep their earlier values.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar = ControlChars.Cr Then

            dataiac.Add(Me.iacText.Text)

            If dataiac.Count > 0 Then
                If dataiac.Count > 1 Then
                    referencia1 = dataiac(1)
                    lb_info_ref1.Text = dataiac(1)
                Else
                    Exit Sub
                End If
                If dataiac.Count > 2 Then
                    referencia2 = dataiac(2)
                    lb_info_ref2.Text = dataiac(2)
                Else
                    Exit Sub
                End If
                If dataiac.Count > 3 Then
                    valor = dataiac(3)
                    lb_info_valor.Text = dataiac(3)
                Else
                    Exit Sub
                End If
                If dataiac.Count > 4 Then
                    fecha = dataiac(4)
                    lb_info_fecha.Text = dataiac(4)
                Else
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends the code box text as a segment and empties the box for the next one.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        dataiac.Add(Me.iacText.Text)

        iacText.Clear()
        iacText.Focus()

    End Sub

    ''' <summary>
    ''' Creates the segment list before any input handler can use it.
    ''' </summary>
    Private Sub Facturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dataiac = New List(Of String)

    End Sub

    ''' <summary>
    ''' A non-empty amount is stored in valor and masked. An empty one shows a message and keeps
    ''' focus in the box.
    ''' </summary>
    Private Sub valorText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valorText.Leave
        If valorText.Text.Trim.Length > 0 Then
            valor = valorText.Text
            valorText.PasswordChar = "*"
        Else
            MsgBox("Debe ingresar valor")
            valorConfirm.PasswordChar = vbNullChar
            valorText.Focus()
        End If
    End Sub

    Private Sub valorConfirm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles valorConfirm.Leave
        ' Compares the untrimmed text. Any difference clears both boxes, removes the masking and
        ' empties valor, so payment fails until both are typed again.
        If Not valorConfirm.Text.Equals(valorText.Text) Then
            valorText.Clear()
            valorConfirm.Clear()
            valorText.PasswordChar = vbNullChar
            valorConfirm.PasswordChar = vbNullChar
            MsgBox("Valores no coinciden, por favor verifique")
            valorText.Focus()
            valor = ""
        Else
            valorConfirm.PasswordChar = "*"
            str_valorConfirm = valorConfirm.Text
        End If
    End Sub

    ''' <summary>
    ''' The same filtering as valorText_KeyPress, but it checks and limits valorText rather than its
    ''' own sender.
    ''' </summary>
    Private Sub txtOtroValor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If InStr(1, "0123456789." & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
        If e.KeyChar = "." And valorText.Text.Contains(".") Then
            e.KeyChar = ""
        ElseIf e.KeyChar = "." Then
            valorText.MaxLength = valorText.Text.Length + 3
        End If

        If e.KeyChar = "0" And valorText.Text.Trim.Length < 1 Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Times the gap between key-ups in the code box. A gap of 150 ms or more clears the code,
    ''' labels, amount boxes and segment list and resets flag to 0, so a half-finished reading
    ''' starts over. Shorter gaps only move the timer forward.
    ''' </summary>
    Private Sub iactext_keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles iacText.KeyUp

        ' Tab in an empty box keeps focus here and does not start or check the timer.
        If e.KeyCode = Keys.Tab And iacText.Text.Trim.Equals("") Then
            iacText.Focus()
            Exit Sub
        End If

        Dim timenteclaTotal As Long
        Dim total As Integer
        ' For example, key-ups at 0 ms and 60 ms continue the reading. A next key-up 200 ms later
        ' resets everything.
        If timePressIni > 0 Then
            'obtener el tiempo total de la lectura de la tecla
            timenteclaTotal = (DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalMilliseconds - timePressIni
            Console.WriteLine("fin de tecla " & timenteclaTotal & "ms")
            If timenteclaTotal >= 150 Then
                timePressIni = 0
                iacText.Clear()
                iacText.Focus()
                lb_info_ref1.Text = ""
                lb_info_ref2.Text = ""
                lb_info_fecha.Text = ""
                lb_info_valor.Text = ""
                valorText.Clear()
                valorText.Visible = False
                valorConfirm.Clear()
                valorConfirm.Visible = False
                e.Handled = False
                total = dataiac.Count
                ' Removes every collected segment.
                dataiac.RemoveRange(0, total)
                flag = 0
                Exit Sub
            Else
                ' The gap is measured from the previous key-up, not from the first one.
                timePressIni = (DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalMilliseconds
            End If

        Else
            'caso contrario es porque tomo la primera tecla
            timePressIni = (DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalMilliseconds
        End If


    End Sub


    ''' <summary>
    ''' Puts focus on the code box once the form is visible, so input lands there first.
    ''' </summary>
    Private Sub Facturas_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        iacText.Focus()
    End Sub

    ''' <summary>
    ''' A right-button press on the phone box only shows a notice.
    ''' </summary>
    Private Sub txtCelular_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCelular.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then

            MessageBox.Show("Evento desactivado!", "WINPOS")

        End If

    End Sub

    ''' <summary>
    ''' Allows digits, point, tab, backspace and carriage return. Any other key is blanked.
    ''' </summary>
    Private Sub txtCelular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCelular.KeyPress
        If InStr(1, "0123456789." & ControlChars.Tab & ControlChars.Back & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub btnAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnular.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Entering the phone box triggers the agreement lookup. Any exception becomes a message asking
    ''' for a new reading.
    ''' </summary>
    Private Sub txtCelular_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCelular.Enter
        Try
            buscarConvenioIAC()
        Catch
            MsgBox("HUBO UN ERROR OBTENIENDO LOS DATOS, POR FAVOR VUELVA A TOMAR LA LECTURA")
        End Try
    End Sub

    ''' <summary>
    ''' Entering the amount box runs the same lookup, so the agreement is known before the amount is
    ''' typed.
    ''' </summary>
    Private Sub valorText_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles valorText.Enter
        Try
            buscarConvenioIAC()
        Catch
            MsgBox("HUBO UN ERROR OBTENIENDO LOS DATOS, POR FAVOR VUELVA A TOMAR LA LECTURA")
        End Try
    End Sub


    ''' <summary>
    ''' When flag is above 0 and the code has 13 characters, asks RecaudoZenrolix for the agreement
    ''' and shows its name. Otherwise, while flag is 0, stores the box text as the next segment,
    ''' following the same rules as iacText_Leave.
    ''' </summary>
    Private Sub buscarConvenioIAC()
        If flag > 0 Then
            If iacText.Text.Trim.Length = 13 Then
                Dim recaudo As RecaudoZenrolix
                Try
                    recaudo = New RecaudoZenrolix(Principal.host, Principal.port)
                    recaudoInfo = recaudo.consultarConvenioIAC(iacText.Text.Trim, Principal.dtoLogin.getTerminalId())
                    If Not IsNothing(recaudoInfo) Then
                        If Not recaudoInfo.getIdError.Equals("0") Then
                            MessageBox.Show(recaudoInfo.getMensaje)
                            Me.Close()
                        Else
                            convenioLabel.Text = recaudoInfo.getNombreConvenio()
                        End If
                    Else
                        iacText.Text = ""
                        iacText.Focus()
                        lb_info_ref1.Text = ""
                        lb_info_ref2.Text = ""
                        lb_info_fecha.Text = ""
                        lb_info_valor.Text = ""
                        MsgBox("CONVENIO NO ENCONTRADO")
                    End If

                Catch ex As Exception
                    iacText.Text = ""
                    iacText.Focus()
                    lb_info_ref1.Text = ""
                    lb_info_ref2.Text = ""
                    lb_info_fecha.Text = ""
                    lb_info_valor.Text = ""
                    MsgBox("HUBO UN ERROR OBTENIENDO LOS DATOS, POR FAVOR VUELVA A TOMAR LA LECTURA")
                End Try
            End If
        Else
            If dataiac.Count <= 0 And iacText.Text.Trim.Length = 0 Then
                Exit Sub
            End If
            If dataiac.Count = 0 And iacText.Text.Trim.Length = 13 Then
                dataiac.Add(iacText.Text)
            ElseIf dataiac.Count = 1 And iacText.Text.Trim.Length > 1 Then
                dataiac.Add(iacText.Text)
            Else
                dataiac.Add(iacText.Text)
            End If

            iacText.Clear()
            iacText.Focus()
            timePressIni = 0

        End If
    End Sub
End Class
