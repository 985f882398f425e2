' Runs a Windows Forms dialog that sells a PIN through the remote com.bridator.obdarix services,
' using Principal.host, Principal.port and Principal.dtoLogin for every call. Loading the form
' fills the provider list, committing a provider fills the product list, and Button1 validates the
' inputs, asks for confirmation and calls salePin. On status "00", encabezado, cuerpo and
' instrucciones fill the shared tiquete field, and it is shown in VisorTiquetes before this form
' closes. A provider must be chosen before products exist to pick, and Principal.trace is advanced
' only once the user confirms.
Imports System.Globalization
Imports com.bridator.obdarix.dto
Imports com.bridator.obdarix

Public Class Pines
    ''' <summary>
    ''' Kept for the life of the form. Encabezado is appended to with &amp;= rather than assigned,
    ''' so the header builds on whatever the field already holds.
    ''' </summary>
    Dim tiquete As New Tiquete

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim terminal As com.bridator.obdarix.Pines
        Dim producto As ItemCombo
        Dim proveedor As ItemCombo
        Dim request As New PinesRequestDTO
        Dim respuesta As New PinesResponseDTO
        ' Each handler builds its own service client from Principal.host and Principal.port.
        terminal = New com.bridator.obdarix.Pines(Principal.host, Principal.port)
        ' The provider entry at index 0 is rejected, while any product index from 0 up is
        ' accepted. And evaluates both sides, which is harmless here because both are plain
        ' property reads.
        If proveedorComboBox.SelectedIndex > 0 And productoComboBox.SelectedIndex >= 0 Then
            proveedor = proveedorComboBox.SelectedItem
            producto = productoComboBox.SelectedItem
            ' A provider whose code is "0" is also refused, even when it is not at index 0.
            If proveedor.Codigo.Equals("0") Then
                MsgBox("Debe seleccionar un Proveedor de Pines")
                Return
            End If
            ' The number must have at least 10 characters after trimming. The KeyPress handler
            ' below limits typed input to digits and backspace.
            If numeroTextBox.Text.Trim.Length >= 10 Then
                If claveTextBox.Text.Trim.Length > 0 Then
                    Try
                        request.setCelular(numeroTextBox.Text.Trim)
                        request.setClave(claveTextBox.Text.Trim)
                        request.setCodigoProducto(producto.Codigo)
                        request.setComercioId(Principal.dtoLogin.getComercioId)
                        request.setPuntodeventaId(Principal.dtoLogin.getPuntodeventaId)
                        request.setTerminalId(Principal.dtoLogin.getTerminalId)
                        ' The request carries the trace value from before traceUp runs, so the
                        ' increment only affects the next sale.
                        request.setTrace(Principal.trace.ToString)
                        Dim resp = MsgBox("Comprará un PIN  " & producto.Descripcion & " de " & proveedor.Descripcion & ", Esta seguro ? ", MsgBoxStyle.OkCancel, "Confirmacion de Compra de PIN")
                        If resp = MsgBoxResult.Ok Then
                            Principal.traceUp()
                            respuesta = terminal.salePin(request)
                            ' Only "00" counts as success. Any other status shows getError and
                            ' leaves the form open for another try.
                            If respuesta.getEstado.Equals("00") Then
                                ' The untrimmed typed key is stored back into the login DTO, and
                                ' only after a successful sale.
                                Principal.dtoLogin.setClave(claveTextBox.Text)
                                tiquete.Id = respuesta.getIdTransaccion
                                ' Ticket formatting has its own Try, so a failure here, such as
                                ' Double.Parse rejecting valor, still reports the sale as done
                                ' instead of falling into the outer "error" message.
                                Try
                                    tiquete.Encabezado &= encabezado(request.getCodigoProducto, respuesta.getValor, respuesta.getIdTransaccion)
                                    tiquete.Cuerpo = cuerpo(respuesta.getPin, request.getCodigoProducto, respuesta.getSerial, respuesta.getFechaExpiracion, respuesta.getValor, respuesta.getIdTransaccion)
                                    tiquete.Intrucciones = instrucciones(request.getCodigoProducto)
                                Catch exTiquete As Exception
                                    ' The fallback body holds only PIN and serial. Encabezado may
                                    ' already have been appended, and Intrucciones keeps whatever
                                    ' value it had.
                                    tiquete.Cuerpo = "PIN:   " & respuesta.getPin & vbLf & vbCr & "SERIAL:  " & respuesta.getSerial
                                    MsgBox("Venta exitosa, error al generar el tiquete: " & exTiquete.Message)
                                End Try
                                tiquete.Piedepagina = ""
                                MsgBox("Venta de Pin Exitosa " & producto.Descripcion & " Id Transaccion : " & respuesta.getIdTransaccion)
                                ' The viewer is pointed at the embedded report and bound to
                                ' tiquete before Show, so the report renders this sale's data.
                                VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.RecargaInforme.rdlc"
                                VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                                VisorTiquetes.Show()
                                Close()
                            Else
                                MsgBox("Error en la venta del Pin ERR:" & respuesta.getError())
                            End If
                        Else
                            MsgBox(" Ha Cancelado la Compra del PIN")
                        End If
                    Catch ex As Exception
                        MsgBox("Ha Ocurrido un error " & ex.Message)
                    End Try
                Else
                    MsgBox("Debe digitar su clave de venta")
                    Return
                End If
            Else
                MsgBox("Debe digitar un numero donde llegará el Pin")
                Return
            End If
        Else
            MsgBox("Debe seleccionar un Proveedor/Producto de PIN valido")
            Return
        End If
    End Sub

    Private Sub FormSkin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Pines_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cargar Proveedores
        Dim terminal As New com.bridator.obdarix.Pines(Principal.host, Principal.port)
        ' Providers are requested by the merchant id. Each becomes an ItemCombo of id and
        ' description, in the order the service returns them.
        Dim proveedorDTOs As ProveedorDTO() = terminal.getProviders(Principal.dtoLogin.getComercioId)
        Dim item As ItemCombo
        Dim items As New ArrayList
        For i = 0 To proveedorDTOs.Length - 1
            item = New ItemCombo(proveedorDTOs(i).getId, proveedorDTOs(i).getDescripcion)
            items.Add(item)
        Next
        proveedorComboBox.DisplayMember = "Descripcion"
        proveedorComboBox.ValueMember = "Codigo"
        proveedorComboBox.Items.AddRange(items.ToArray)
    End Sub

    Private Sub proveedorComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles proveedorComboBox.SelectionChangeCommitted
        Dim terminal As New com.bridator.obdarix.Pines(Principal.host, Principal.port)
        Dim item As ItemCombo
        Dim items As New ArrayList
        Try
            If proveedorComboBox.SelectedIndex >= 0 Then
                Dim proveedor As ItemCombo = proveedorComboBox.SelectedItem
                ' Products are looked up by point-of-sale id and the provider code. Integer.Parse
                ' throws on a non-numeric code, which lands in the catch and shows the "no
                ' products" message.
                Dim productoDTOs As ProductoDTO() = terminal.getProducto(Principal.dtoLogin.getPuntodeventaId, Integer.Parse(proveedor.Codigo))
                ' The clear runs only after getProducto succeeds, so if the call throws, the
                ' previous provider's products stay in the list.
                productoComboBox.Items.Clear()
                For i = 0 To productoDTOs.Length - 1
                    item = New ItemCombo(productoDTOs(i).getCodigo, productoDTOs(i).getDescripcion)
                    items.Add(item)
                Next
                productoComboBox.DisplayMember = "Descripcion"
                productoComboBox.ValueMember = "Codigo"
                productoComboBox.Items.AddRange(items.ToArray())
            End If
        Catch ex As Exception
            MsgBox("No hay Productos para el proveedor Seleccionado")
        End Try
    End Sub

    Private Sub numeroTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numeroTextBox.KeyPress
        ' Only digits and backspace get through. Char.IsDigit also accepts non-ASCII Unicode
        ' decimal digits.
        If Char.IsDigit(e.KeyChar) = True Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub claveTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles claveTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) = True Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Chooses the instruction text by product-code group. A code outside the three groups returns
    ''' an empty string.
    ''' </summary>
    Private Function instrucciones(ByVal codigo As String) As String
        Dim termino As String = ""
        Select Case codigo
            Case "301", "302", "303", "305", "324"
                termino = "PARA LLAMAR MARCAR 4864725 O 018000 911124 " & vbLf & vbCr & _
                    "NACIONAL: 0486+INDICATIVO+#" & vbLf & vbCr & _
                    "INTERNACIONAL: 00486+CODIGO DEL PAIS+#" & vbLf & vbCr & _
                    "COBRO MINUTO 60 SEGUNDOS" & vbLf & vbCr & _
                    "SERVICIO PRESTADO POR CELLVOZ S.A. E.S.P" & vbLf & vbCr & _
                    "ATENCION AL CLIENTE 4864710 O 018000 522486" & vbLf & vbCr & _
                    "CONDICIONES DE USO: www.cellvoz.com.co"
            Case "700"
                termino = "--------------------" & vbLf & vbCr & _
                    "Condiciones de Uso: www.drlegal.com.co" & vbLf & vbCr & _
                    "Abogados especializados al mejor precio" & vbLf & vbCr
            Case "701", "800", "801", "802", "703"
                termino = "--------------------" & vbLf & vbCr & _
                    "Consulta con sicólogos expertos en linea" & vbLf & vbCr
        End Select
        Return termino
    End Function
    ''' <summary>
    ''' Builds the ticket body for the same three code groups as instrucciones. iva is always empty,
    ''' and an unmatched code gives an empty body.
    ''' </summary>
    Private Function cuerpo(ByVal pin As String, ByVal codigo As String, ByVal serial As String, ByVal fecha As String, ByVal valor As String, ByVal id As String) As String
        Dim termino As String = ""
        Dim iva As String = ""
        Select Case codigo
            Case "301", "302", "303", "305", "324"

                ' This group prints valor exactly as received. The other two groups parse and
                ' reformat it.
                termino = "PIN:   " & pin & vbLf & vbCr & "SERIAL:  " & serial & vbLf & vbCr & "FECHA EXPIRACION:   " & fecha & vbLf & vbCr & "VALOR:   " & "$ " & valor & iva

            Case "700"
                termino = "PIN No:          " & pin & vbLf & vbCr & _
                    "Linea de Aten:   18000524782" & vbLf & vbCr & _
                    "                 4864917" & vbLf & vbCr & _
                    "Serial:          " & serial & vbLf & vbCr & _
                    "Valor:           $" & Double.Parse(valor).ToString("#,#", CultureInfo.InstalledUICulture).Replace(",", ".") & iva & vbLf & vbCr & _
                    "Num de Aut:      " & id
            Case "701", "800", "801", "802", "703"
                termino = "PIN No:          " & pin & vbLf & vbCr & _
                    "Linea de Aten:   018000486010" & vbLf & vbCr & _
                    "                 4864917" & vbLf & vbCr & _
                    "Serial:          " & serial & vbLf & vbCr & _
                    "Valor:           $" & Double.Parse(valor).ToString("#,#", CultureInfo.InstalledUICulture).Replace(",", ".") & iva & vbLf & vbCr & _
                    "Num de Aut:      " & id
        End Select
        Return termino
    End Function

    ''' <summary>
    ''' Builds the ticket header. When the login's billing flag is "1", the invoice header,
    ''' resolution and invoice number from the resolucion service come first, followed by a label
    ''' chosen by code group.
    ''' </summary>
    Private Function encabezado(ByVal codigo As String, ByVal valor As String, ByVal id As String) As String
        Dim termino As String = ""
        If Principal.dtoLogin.getFacturacion.Equals("1") Then
            Dim terminal As New com.bridator.obdarix.Comunes(Principal.host, Principal.port)
            ' The billing lookup passes the transaction id, an empty fourth argument, the value
            ' and the product code. A Nothing result leaves only the label.
            Dim resolucion = terminal.resolucion(Principal.dtoLogin, id, "", valor, codigo)
            If resolucion IsNot Nothing Then
                termino = resolucion.getEncabezado() & _
                vbLf & vbCr & resolucion.getResolucion() & vbLf & vbCr & vbLf & vbCr & _
                "No. Factura de Venta No. " & resolucion.getTirilla & vbLf & vbCr & "VENTA DE MEDIOS DE PAGO" & vbLf & vbCr & vbLf & vbCr
            End If
        End If
        ' The label is appended even when billing is off, so the header is never Nothing. An
        ' unmatched code with billing off yields an empty string.
        Select Case codigo
            Case "301", "302", "303", "305", "324"
                termino = termino & "CELLVOZ"
            Case "700"
                termino = termino & "PIN DR LEGAL"
            Case "701", "800", "801", "802", "703"
                termino = termino & "PIN AVANZAR"
        End Select
        Return termino
    End Function

    ''' <summary>
    ''' One handler serves all four input controls. A right-button press shows a notice, and any
    ''' other button does nothing.
    ''' </summary>
    Private Sub claveTextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles productoComboBox.MouseDown, numeroTextBox.MouseDown, claveTextBox.MouseDown, proveedorComboBox.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
            Return
        End If
    End Sub

End Class
