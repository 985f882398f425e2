' Drives a desktop form that quotes and then creates a money transfer between two offices through
' a remote transfers service. On load it fills the origin-office list, and each origin selection
' refills the destination list from the service. The quote button stores a quote in the shared
' cotizacion field. Any change to the amount, either office or the charges option resets that
' quote's total to zero. The create button checks every input, requires a nonzero quoted total,
' asks for confirmation, submits the transfer, shows a receipt and refreshes the cash-box figures
' on the main transfers form.
Imports com.bridator.obdarix.dto
Imports com.bridator.obdarix

Public Class EnviarGiroForm

#Region "Atributtes"
    ''' <summary>
    ''' Holds the last quote for the life of the form. The create handler reads its total as proof
    ''' that a quote exists, and many handlers set that total to 0 so that stale input forces a new
    ''' quote before creation.
    ''' </summary>
    Dim cotizacion As New CotizacionDTO
#End Region

#Region "Methods"
    ''' <summary>
    ''' Empty handler; the event it is wired to does nothing on this form.
    ''' </summary>
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub telefonoRemText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telefonoRemText.TextChanged

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub


    Private Sub valorFleteLbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valorFleteLbl.Click

    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

    End Sub

    Private Sub FormSkin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormSkin1.Load

    End Sub

    ''' <summary>
    ''' Builds the origin-office list from the service. If the list cannot be built, the user is
    ''' told there are no offices and the form closes instead of staying open with an empty list.
    ''' </summary>
    Private Sub EnviarGiroForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each handler in this form builds its own service client from the host and port kept on
        ' Principal; no client is shared between calls.
        Dim servicioGiros As com.bridator.obdarix.Giros = New com.bridator.obdarix.Giros(Principal.host, Principal.port)
        Dim oficinas() As OficinaGiroDTO = servicioGiros.getOficinas()
        Dim oficinasCombo As ArrayList = New ArrayList
        Dim oficinaItem As ItemCombo
        Try
            ' Each office DTO becomes an ItemCombo that carries both its code and its description.
            ' Later handlers cast SelectedItem back to ItemCombo to read the code. If getOficinas
            ' returns Nothing, reading Length throws here and the catch below runs.
            For i As Integer = 0 To oficinas.Length - 1
                oficinaItem = New ItemCombo(oficinas(i).getCodigo(), oficinas(i).getDescripcion())
                oficinasCombo.Add(oficinaItem)
            Next
            ' The list is cleared before items are added, so re-running the load never duplicates
            ' offices.
            oficinaRemCombo.Items.Clear()
            ' DisplayMember and ValueMember name the ItemCombo properties shown and used as the
            ' value. The items are added directly rather than bound through DataSource.
            oficinaRemCombo.DisplayMember = "Descripcion"
            oficinaRemCombo.ValueMember = "Codigo"
            ' Adding items does not select one, so SelectedIndex stays -1 until the user picks an
            ' office. The quote and create handlers reject -1.
            oficinaRemCombo.Items.AddRange(oficinasCombo.ToArray)
        Catch ex As Exception
            ' Any failure while building the list lands here, including a Nothing result or a DTO
            ' that throws on read.
            MsgBox("No hay oficinas disponibles")
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Refills the destination list for the chosen origin, because the service returns destinations
    ''' per origin code. Clearing the destination list also clears its selection, which in turn
    ''' voids the quote through quoteInputs_Changed.
    ''' </summary>
    Private Sub oficinaRemCombo_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oficinaRemCombo.SelectedValueChanged
        Dim servicioGiros As com.bridator.obdarix.Giros = New com.bridator.obdarix.Giros(Principal.host, Principal.port)

        Dim oficinasCombo As ArrayList = New ArrayList
        Dim oficinaItem As ItemCombo
        ' Index -1 means no origin is selected, for example after the list was cleared, and then
        ' no lookup is made.
        If oficinaRemCombo.SelectedIndex >= 0 Then
            ' The old destinations are removed before the new lookup, so a failed lookup leaves
            ' the list empty rather than showing destinations of the previous origin.
            oficinaDestCombo.Items.Clear()

            oficinaDestCombo.SelectedValue = ""
            ' The local oficinaItem is reused: first it holds the selected origin for its code,
            ' then each new destination item.
            oficinaItem = oficinaRemCombo.SelectedItem
            ' The origin code is the only input to the destination lookup.
            Dim oficinas() As OficinaGiroDTO = servicioGiros.getOficinasDestino(oficinaItem.Codigo)
            Dim i As Integer
            Try
                ' A Nothing result makes Length throw, which shows the no-destinations message and
                ' leaves the destination list empty.
                For i = 0 To oficinas.Length - 1
                    oficinaItem = New ItemCombo(oficinas(i).getCodigo(), oficinas(i).getDescripcion())
                    oficinasCombo.Add(oficinaItem)
                Next
                oficinaDestCombo.DisplayMember = "Descripcion"
                oficinaDestCombo.ValueMember = "Codigo"

                ' No destination is selected after the refill, so the user must choose one again
                ' before quoting or creating.
                oficinaDestCombo.Items.AddRange(oficinasCombo.ToArray)


            Catch ex As Exception
                ' The form stays open here, unlike a failed origin load, so another origin can be
                ' tried.
                MsgBox("No hay oficinas destino disponibles")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Requests a quote for the selected offices, amount and charges option, stores it in
    ''' cotizacion and shows its parts as currency. The checks run in order: origin, then
    ''' destination, then amount length.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim servicioGiros As com.bridator.obdarix.Giros = New com.bridator.obdarix.Giros(Principal.host, Principal.port)

        If oficinaRemCombo.SelectedIndex >= 0 Then
            If oficinaDestCombo.SelectedIndex >= 0 Then
                ' Mirrors the checkbox state into the flag sent to the quote request.
                Dim incluirCargos As Boolean
                If incluirCargosCheck.Checked Then
                    incluirCargos = True
                Else
                    incluirCargos = False
                End If
                ' The amount box accepts only digits and backspace from the keyboard, so more than
                ' four characters means at least five digits. For example, 12000 passes and 9999
                ' is rejected. The create handler separately enforces a value of 10000 or more.
                If valorGiroText.Text.Length > 4 Then
                    Dim oficinaRem, oficinaDest As ItemCombo
                    oficinaRem = oficinaRemCombo.SelectedItem
                    oficinaDest = oficinaDestCombo.SelectedItem
                    Try
                        ' The labels are zeroed before the call, so a failed quote never leaves
                        ' figures from an earlier quote on screen.
                        valorGiroLbl.Text = "0"
                        valorFleteLbl.Text = "0"
                        valorOtrosLbl.Text = "0"
                        valorTotalLbl.Text = "0"
                        ' Integer.Parse sits inside the Try, so an amount too large for Integer
                        ' goes to the quote-error branch instead of crashing the form.
                        cotizacion = servicioGiros.cotizar(oficinaRem.Codigo, oficinaDest.Codigo, Integer.Parse(valorGiroText.Text), incluirCargos)


                        ' The {0:c} format renders each value in the current culture's currency
                        ' format. The create handler later copies these label texts verbatim into
                        ' the confirmation message and the receipt.
                        valorGiroLbl.Text = String.Format("{0:c}", cotizacion.getValorGiro)
                        valorFleteLbl.Text = String.Format("{0:c}", cotizacion.getValorFlete)
                        ' The two other-charge amounts from the quote are shown as one figure. The
                        ' create handler combines them the same way for setOtros.
                        valorOtrosLbl.Text = String.Format("{0:c}", cotizacion.getValorOtros + cotizacion.getValorOtros1)
                        valorTotalLbl.Text = String.Format("{0:c}", cotizacion.getValorTotal)
                    Catch ex As Exception
                        ' On failure a fresh DTO replaces the stored quote, so the create handler
                        ' sees no valid quote and asks for a new one.
                        cotizacion = New CotizacionDTO
                        MsgBox("Ha ocurrido un error en la cotizacion del Giro por favor intente nuevamente")
                    End Try
                Else
                    MsgBox("Debe ingresar el valor del Giro mayor o igual a $ 10.000.°° ")
                End If
            Else
                MsgBox("Debe seleccionar la oficina destino")
            End If
        Else
            MsgBox("Debe seleccionar una oficina donde se esta creando el Giro")
        End If

    End Sub

    ''' <summary>
    ''' Validates every input in a fixed order, builds the transfer from the stored quote, asks for
    ''' confirmation and submits it. On success it fills and shows a receipt, refreshes the cash-box
    ''' figures on the main form and closes. Every validation failure resets the quote total to 0,
    ''' so after any rejected attempt the user must quote again.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim giro As GiroDTO = New GiroDTO
        Dim remitente As PersonaGiroDTO = New PersonaGiroDTO
        Dim destinatario As PersonaGiroDTO = New PersonaGiroDTO
        ' The receipt object is filled only when creation succeeds.
        Dim tiquete As New Tiquete
        Dim servicioGiros As com.bridator.obdarix.Giros = New com.bridator.obdarix.Giros(Principal.host, Principal.port)
        ' The sales key needs more than five characters after trimming, so at least six digits
        ' given the key filter on that box.
        If claveText.Text.Trim().Length > 5 Then
            If oficinaRemCombo.SelectedIndex >= 0 Then
                ' Document numbers and phones need at least six trimmed characters, and names and
                ' surnames at least two, for both sender and recipient.
                If ccNitRemText.Text.Trim().Length >= 6 Then

                    If nombreRemText.Text.Trim().Length >= 2 Then
                        If apellidosRemText.Text.Trim().Length >= 2 Then
                            If telefonoRemText.Text.Trim().Length >= 6 Then

                                ' Verificacion de la oficina destino
                                If oficinaDestCombo.SelectedIndex >= 0 Then
                                    If ccNitDestText.Text.Trim().Length >= 6 Then

                                        If nombresDestText.Text.Trim().Length >= 2 Then
                                            If apellidosDestText.Text.Trim().Length >= 2 Then
                                                If telefonoDestText.Text.Trim().Length >= 6 Then
                                                    Try
                                                        ' Verificar el valor
                                                        Dim valor As Integer = Integer.Parse(valorGiroText.Text)
                                                        ' This is the real minimum-amount rule. The length
                                                        ' check in the quote handler only approximates it.
                                                        If valor >= 10000 Then
                                                            remitente.setNumDoc(ccNitRemText.Text.Trim())
                                                            remitente.setNombres(nombreRemText.Text.Trim())
                                                            remitente.setCelular(telefonoRemText.Text.Trim())
                                                            remitente.setApellidos(apellidosRemText.Text.Trim())

                                                            destinatario.setNumDoc(ccNitDestText.Text.Trim())
                                                            destinatario.setApellidos(apellidosDestText.Text.Trim())
                                                            destinatario.setCelular(telefonoDestText.Text.Trim())
                                                            destinatario.setNombres(nombresDestText.Text.Trim())
                                                            giro.setDestinatario(destinatario)
                                                            giro.setRemitente(remitente)
                                                            ' A total above 0 is the only sign that a quote was
                                                            ' made after the last change to amount, offices or
                                                            ' charges option, since every such change and every
                                                            ' failed check here sets it to 0.
                                                            If cotizacion.getValorTotal > 0 Then
                                                                ' Se inicia la solicitud de Giro
                                                                giro.setValor(cotizacion.getValorGiro)
                                                                giro.setFlete(cotizacion.getValorFlete)
                                                                giro.setOtros(cotizacion.getValorOtros + cotizacion.getValorOtros1)
                                                                Dim mensaje As String
                                                                mensaje = "Confirmacion de Giro" + ControlChars.Lf + ControlChars.Cr

                                                                mensaje = mensaje + "Por favor confirme los datos a continuacion: " +
                                                                ControlChars.Lf + ControlChars.Cr + ControlChars.Lf + ControlChars.Cr
                                                                Dim oficinaRem As ItemCombo
                                                                oficinaRem = oficinaRemCombo.SelectedItem
                                                                ' The origin code is trimmed and sent as text for
                                                                ' the transfer's office. The destination code is
                                                                ' passed as it is.
                                                                giro.setOficina(oficinaRem.Codigo.ToString.Trim)
                                                                mensaje = mensaje + "Remitente: " +
                                                                ControlChars.Lf + ControlChars.Cr + "Oficina " + oficinaRem.Descripcion +
                                                                ControlChars.Lf + ControlChars.Cr + "CC/NIT " + ccNitRemText.Text +
                                                                ControlChars.Lf + ControlChars.Cr + "Nombres y Apellidos: " + nombreRemText.Text + " " + apellidosRemText.Text +
                                                                ControlChars.Lf + ControlChars.Cr + "Telefono: " + telefonoRemText.Text + ControlChars.Lf + ControlChars.Cr
                                                                Dim oficinaDest As ItemCombo
                                                                oficinaDest = oficinaDestCombo.SelectedItem
                                                                ' Observations are always the fixed text shown here,
                                                                ' and the receipt prints that same value back.
                                                                giro.setOficinaDestino(oficinaDest.Codigo)
                                                                giro.setObservaciones("NINGUNA")
                                                                mensaje = mensaje + "Destinatario: " +
                                                                ControlChars.Lf + ControlChars.Cr + "Oficina " + oficinaDest.Descripcion +
                                                                ControlChars.Lf + ControlChars.Cr + "CC/NIT " + ccNitDestText.Text +
                                                                ControlChars.Lf + ControlChars.Cr + "Nombres y Apellidos: " + nombresDestText.Text + " " + apellidosDestText.Text +
                                                                ControlChars.Lf + ControlChars.Cr + "Telefono: " + telefonoDestText.Text + ControlChars.Lf + ControlChars.Cr
                                                                mensaje = mensaje + "Giro: " +
                                                                ControlChars.Lf + ControlChars.Cr + "Valor Giro " + valorGiroLbl.Text +
                                                                ControlChars.Lf + ControlChars.Cr + "Valor Flete " + valorFleteLbl.Text +
                                                                ControlChars.Lf + ControlChars.Cr + "Valor Otros " + valorOtrosLbl.Text +
                                                                ControlChars.Lf + ControlChars.Cr + "Valor Total " + valorTotalLbl.Text

                                                                ' MsgBox returns a MsgBoxResult. Its Ok value equals
                                                                ' DialogResult.OK (both are 1), which makes the
                                                                ' comparison below work.
                                                                Dim resp As Object = MsgBox(mensaje, MsgBoxStyle.OkCancel, "Confirmacion de Recarga")
                                                                If resp = DialogResult.OK Then
                                                                    ' traceUp runs before the trace is copied into the
                                                                    ' login DTO, so the request carries the trace value
                                                                    ' as it stands after that call. The typed sales key
                                                                    ' is also placed on the shared login DTO.
                                                                    Principal.traceUp()
                                                                    Principal.dtoLogin.setClave(claveText.Text)
                                                                    Principal.dtoLogin.setTrace(Principal.trace)
                                                                    ' This call is outside the inner Try. If it throws,
                                                                    ' control goes to the outer catch and the data-entry
                                                                    ' error message, not the transaction error message.
                                                                    Dim respGiro As ResponseGiroDTO = servicioGiros.crearGiro(giro, Principal.dtoLogin)

                                                                    Try
                                                                        ' Only the status text "00" counts as success. Any
                                                                        ' other status shows the service's error text and
                                                                        ' keeps the form open with its inputs.
                                                                        If respGiro.getEstado.Equals("00") Then

                                                                            ' The receipt header is fixed text followed by the
                                                                            ' resolution text returned with the created
                                                                            ' transfer.
                                                                            tiquete.Encabezado = "GIROS EJEMPLO S.A." + ControlChars.Lf + ControlChars.Cr +
                                                                            "NIT 000000000" + ControlChars.Lf + ControlChars.Cr +
                                                                            "www.giros.example" + ControlChars.Lf + ControlChars.Cr +
                                                                            "AV. 1 2 3 ED. EJEMPLO" + ControlChars.Lf + ControlChars.Cr +
                                                                            "CIUDAD, COLOMBIARed Postal Oficial de SERVICIOS POSTALES NACIONALES S.A. 'SPN' CONTRATO 001 NIT 900062917-9. " + ControlChars.Lf + ControlChars.Cr +
                                                                            respGiro.getResolucion

                                                                            ' Intrucciones accumulates the offices, invoice, PIN
                                                                            ' and both parties in this order. The party details
                                                                            ' come from the DTOs built from trimmed input, not
                                                                            ' from the raw text boxes.
                                                                            tiquete.Intrucciones = "OFICINA: " + oficinaRem.Descripcion + ControlChars.Lf + ControlChars.Cr
                                                                            tiquete.Intrucciones &= "DESTINO: " + oficinaDest.Descripcion + ControlChars.Lf + ControlChars.Cr
                                                                            ' The PIN printed on the receipt is the transfer key
                                                                            ' returned by the service, the same value shown in
                                                                            ' the success message.
                                                                            tiquete.Intrucciones &= "FACTURA " + respGiro.getFactura() + ControlChars.Lf + ControlChars.Cr + "PIN: " + respGiro.getClaveGiro() + ControlChars.Lf + ControlChars.Cr + ControlChars.Lf + ControlChars.Cr
                                                                            tiquete.Intrucciones &= "DESTINATARIO: " + destinatario.getNumDoc() + ControlChars.Lf + ControlChars.Cr + destinatario.getNombres() + " " + destinatario.getApellidos() + ControlChars.Lf + ControlChars.Cr + "Tel. " + destinatario.getCelular() + ControlChars.Lf + ControlChars.Cr
                                                                            tiquete.Intrucciones &= "REMITENTE: " + remitente.getNumDoc() + ControlChars.Lf + ControlChars.Cr + remitente.getNombres() + " " + remitente.getApellidos() + ControlChars.Lf + ControlChars.Cr + "Tel. " + remitente.getCelular() + ControlChars.Lf + ControlChars.Cr
                                                                            ' Cuerpo lists one line per value: the three
                                                                            ' displayed quote labels, three fixed zero-amount
                                                                            ' lines, then the total. The report therefore
                                                                            ' depends on this exact line order.
                                                                            tiquete.Cuerpo = valorGiroLbl.Text + ControlChars.Lf + ControlChars.Cr + valorFleteLbl.Text + ControlChars.Lf + ControlChars.Cr + valorOtrosLbl.Text +
                                                                            ControlChars.Lf + ControlChars.Cr + "$ 0,00" + ControlChars.Lf + ControlChars.Cr + "$ 0,00" + ControlChars.Lf + ControlChars.Cr + "$ 0,00" + ControlChars.Lf + ControlChars.Cr + valorTotalLbl.Text + ControlChars.Lf + ControlChars.Cr
                                                                            tiquete.Cuerpo &= "OBSERVACIONES: " + giro.getObservaciones() + ControlChars.Lf + ControlChars.Cr

                                                                            ' The success message is shown before the receipt
                                                                            ' viewer opens, so the user sees the transaction id
                                                                            ' and key first.
                                                                            MsgBox("Su giro ha sido creado satisfactoriamente" + ControlChars.Lf + ControlChars.Cr +
                                                          "Id Transacion " + respGiro.getIdTransaccion + ControlChars.Lf + ControlChars.Cr + "Clave Giro: " + respGiro.getClaveGiro)
                                                                            ' The embedded report resource name must match the
                                                                            ' report compiled into the assembly. The receipt
                                                                            ' object becomes the single data item of the
                                                                            ' viewer's binding source.
                                                                            VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.GiroRecibo.rdlc"
                                                                            VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                                                                            VisorTiquetes.Show()

                                                                            ' The cash-box refresh runs in its own Try with an
                                                                            ' empty catch. A failure here is ignored, so the
                                                                            ' created transfer is never reported as failed and
                                                                            ' the form still closes.
                                                                            Try
                                                                                ' A new client is created for the second remote call
                                                                                ' instead of reusing the one that created the
                                                                                ' transfer.
                                                                                servicioGiros = New com.bridator.obdarix.Giros(Principal.host, Principal.port)
                                                                                ' The cash-box query uses the same login DTO, which
                                                                                ' now carries the sales key and trace set above.
                                                                                Dim ctm As CajaDTO = servicioGiros.consultarCaja(Principal.dtoLogin)
                                                                                ' Si el codigo de la consulta es OK
                                                                                If ctm.getEstado.Equals("00") Then
                                                                                    ' Se pone el estado de la caja anterior
                                                                                    If ctm.isArmado Then
                                                                                        ' The armed flag selects which of the two images
                                                                                        ' appears on the main transfers form.
                                                                                        My.Forms.Giros.armadoCaja.BackgroundImage = My.Resources.encrypted ' "Armado"
                                                                                    Else
                                                                                        My.Forms.Giros.armadoCaja.BackgroundImage = My.Resources.decrypted ' "Desarmado"
                                                                                    End If

                                                                                    ' Cash and limit arrive as text and are parsed to
                                                                                    ' Integer. A non-numeric value throws into the
                                                                                    ' ignored catch, leaving the main form's labels as
                                                                                    ' they were.
                                                                                    Dim efectivo, limite As Integer
                                                                                    efectivo = Integer.Parse(ctm.getEfectivo())
                                                                                    limite = Integer.Parse(ctm.getLimite())
                                                                                    My.Forms.Giros.efectivoLbl.Text = efectivo
                                                                                    My.Forms.Giros.limiteLbl.Text = limite
                                                                                    ' The available amount is the limit minus the cash.
                                                                                    ' For example, a limit of 500000 with 120000 cash
                                                                                    ' shows 380000.
                                                                                    My.Forms.Giros.disponibleLbl.Text = limite - efectivo
                                                                                End If
                                                                            Catch ex As Exception

                                                                            End Try
                                                                            ' The form closes only on success. Every other path
                                                                            ' leaves it open with the inputs intact.
                                                                            Me.Close()
                                                                        Else
                                                                            ' The quote stays valid on a non-success status, so
                                                                            ' the user can retry without quoting again.
                                                                            MsgBox(respGiro.getError)
                                                                        End If
                                                                    Catch ex As Exception
                                                                        ' Reached when reading the response throws, for
                                                                        ' example when crearGiro returns Nothing and
                                                                        ' getEstado is read. Resetting the total forces a
                                                                        ' new quote before any retry.
                                                                        cotizacion.setValorTotal(0)
                                                                        MsgBox("Ha ocurrido un error con la transaccion, por favor pongase en contacto con CallCenter de Servicio Pagonet")
                                                                    End Try
                                                                Else
                                                                    ' Cancelling the confirmation also voids the quote,
                                                                    ' so a later attempt must be quoted again.
                                                                    cotizacion.setValorTotal(0)
                                                                    MsgBox("Ha Cancelado la Solicitud de Giro")

                                                                End If
                                                            Else
                                                                ' No valid quote exists. Only the quote button can
                                                                ' set a nonzero total.
                                                                cotizacion.setValorTotal(0)
                                                                MsgBox("Debe cotizar primero el Giro. Por favor haga clic en COTIZAR GIRO")
                                                            End If
                                                        Else
                                                            cotizacion.setValorTotal(0)
                                                            MsgBox("El Valor de giro debe ser mayor o igual a $ 10.000 ")

                                                        End If


                                                    Catch ex As Exception
                                                        ' Covers a parse failure of the amount and any
                                                        ' exception from building or submitting the transfer
                                                        ' that is not caught further in.
                                                        cotizacion.setValorTotal(0)
                                                        MsgBox("Ha Ocurrido un error en el ingreso de los datos")
                                                    End Try

                                                Else
                                                    ' This branch is for the recipient's phone number.
                                                    cotizacion.setValorTotal(0)
                                                    MsgBox("El numero de telefono es invalido")
                                                End If
                                            Else
                                                cotizacion.setValorTotal(0)
                                                MsgBox("El apellido del Destinatario es invalido")
                                            End If
                                        Else
                                            cotizacion.setValorTotal(0)
                                            MsgBox("El nombre de destinatario es invalido")
                                        End If
                                    Else
                                        cotizacion.setValorTotal(0)
                                        MsgBox("Ha digitado un numero de documento no valido")
                                    End If
                                Else
                                    cotizacion.setValorTotal(0)
                                    MsgBox("Debe seleccionar una Oficina de Destino")
                                End If

                            Else
                                cotizacion.setValorTotal(0)
                                MsgBox("El numero de telefono del remitente es invalido")
                            End If
                        Else
                            cotizacion.setValorTotal(0)
                            MsgBox("El Apellido del Remitente es invalido")
                        End If
                    Else
                        cotizacion.setValorTotal(0)
                        MsgBox("El nombre del remitente es invalido")
                    End If

                Else
                    cotizacion.setValorTotal(0)
                    MsgBox("El Numero de Identificacion del Remitente es invalido")
                End If
            Else
                cotizacion.setValorTotal(0)
                MsgBox("Debe seleccionar una oficina desde la cual se crea el Giro Postal")
            End If
        Else
            cotizacion.setValorTotal(0)
            MsgBox("Debe ingresar su clave de venta")
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without creating anything.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When focus leaves the sender's document box, looks up that document and fills the sender's
    ''' name, surnames and phone, so a known client needs no retyping.
    ''' </summary>
    Private Sub ccNitRemText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccNitRemText.Leave
        Dim servicioGiros As com.bridator.obdarix.Giros = New com.bridator.obdarix.Giros(Principal.host, Principal.port)
        ' The lookup runs even for an empty or short document number. Any value it returns
        ' overwrites whatever the user typed in the three fields.
        Dim remitente As PersonaGiroDTO = servicioGiros.consultarCliente(ccNitRemText.Text.Trim)
        Try
            nombreRemText.Text = remitente.getNombres
            apellidosRemText.Text = remitente.getApellidos
            telefonoRemText.Text = remitente.getCelular
        Catch ex As Exception
            ' A Nothing result makes the property reads throw, so an unknown client blanks the
            ' three fields instead of keeping the previous person's data.
            nombreRemText.Text = ""
            apellidosRemText.Text = ""
            telefonoRemText.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as for the sender, applied to the recipient's document box and fields.
    ''' </summary>
    Private Sub ccNitDestText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccNitDestText.Leave
        Dim servicioGiros As com.bridator.obdarix.Giros = New com.bridator.obdarix.Giros(Principal.host, Principal.port)
        Dim destinatario As PersonaGiroDTO = servicioGiros.consultarCliente(ccNitDestText.Text.Trim)
        Try
            nombresDestText.Text = destinatario.getNombres
            apellidosDestText.Text = destinatario.getApellidos
            telefonoDestText.Text = destinatario.getCelular
        Catch ex As Exception
            nombresDestText.Text = ""
            apellidosDestText.Text = ""
            telefonoDestText.Text = ""
        End Try

    End Sub

    ''' <summary>
    ''' Every edit to the amount voids the stored quote, because the quoted figures no longer match
    ''' the typed amount.
    ''' </summary>
    Private Sub valorGiroText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valorGiroText.TextChanged
        cotizacion.setValorTotal(0)

    End Sub

    Private Sub quoteInputs_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oficinaRemCombo.SelectedIndexChanged, oficinaDestCombo.SelectedIndexChanged, incluirCargosCheck.CheckedChanged
        ' A change of office or charges option voids the stored quote as well.
        cotizacion.setValorTotal(0)
    End Sub

    ''' <summary>
    ''' Lets only digits and backspace reach the box by marking every other key character as
    ''' handled. Control characters other than backspace are swallowed too. The same filter is
    ''' repeated below for the recipient document, both phones, the amount and the sales key.
    ''' </summary>
    Private Sub ccNitRemText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ccNitRemText.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub ccNitDestText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ccNitDestText.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub telefonoRemText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles telefonoRemText.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub telefonoDestText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles telefonoDestText.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub valorGiroText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles valorGiroText.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The sales key is limited to digits, so the length check in the create handler counts digits
    ''' only.
    ''' </summary>
    Private Sub claveText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles claveText.KeyPress

        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' One handler covers the mouse-down event of every input on the form.
    ''' </summary>
    Private Sub claveText_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles claveText.MouseDown, nombreRemText.MouseDown, apellidosRemText.MouseDown, nombresDestText.MouseDown, apellidosDestText.MouseDown, ccNitDestText.MouseDown, ccNitRemText.MouseDown, telefonoDestText.MouseDown, telefonoRemText.MouseDown, oficinaDestCombo.MouseDown, oficinaRemCombo.MouseDown, valorGiroText.MouseDown


        ' Only the right button is intercepted. The notice shown here is the only action taken,
        ' and left clicks behave normally.
        If e.Button = MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If

    End Sub

#End Region

End Class
