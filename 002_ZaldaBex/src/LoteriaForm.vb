' Sells online lottery tickets from a Windows form and prints a receipt for each sale. On load the
' combo box is filled with draws from the lottery service, each draw's id, draw number, fraction
' value and draw date packed into one hyphen-separated Codigo string. Button1 looks up the series
' on offer for a four-digit number and lists them. Button3 unpacks the selected Codigo, checks the
' inputs, asks for confirmation, sends the sale and, when the status is "00", fills a Tiquete for
' the report viewer. Each step reads host, port, login data and the trace counter from the shared
' Principal module.
Imports com.bridator.obdarix.dto

Public Class LoteriaForm

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim bip As New com.bridator.obdarix.Loteria(Principal.host, Principal.port)

        Dim loteriaItem As ItemCombo = loteriaComboBox.SelectedItem
        Dim serieItem As ItemCombo = SeriesListBox1.SelectedItem

        Dim billetin As New BilleteDTO()
        Dim billetout As New BilleteDTO()
        Dim tiquete As New Tiquete

        ' The nested checks run in a fixed order: the number must have exactly 4 characters, a
        ' series must be chosen, the phone exactly 10, the id more than 6 and the password more
        ' than 5. The first failed check shows its message, and nothing is sent to the server.
        If numeroTextBox.Text.Length = 4 Then
            If Not serieItem Is Nothing Then
                If celularTextBox.Text.Length = 10 Then
                    If CedulaTextBox.Text.Length > 6 Then
                        If claveTextBox.Text.Length > 5 Then

                            Try
                                billetin.setCedula(CedulaTextBox.Text)
                                billetin.setCelular(celularTextBox.Text)
                                billetin.setClave(claveTextBox.Text)
                                billetin.setComercioId(Principal.dtoLogin.getComercioId)
                                billetin.setIdLoteria(loteriaItem.Codigo.ToString.Split(New [Char]() {"-"c}).GetValue(0))
                                ' Descripcion was built as description-value, so index 0 keeps
                                ' only the lottery name without the price.
                                billetin.setNombre(loteriaItem.Descripcion.ToString.Split(New [Char]() {"-"c}).GetValue(0))
                                billetin.setFecha(loteriaItem.Codigo.ToString.Split(New [Char]() {"-"c}).GetValue(3))
                                billetin.setSerie(serieItem.Codigo)
                                billetin.setNumSorteo(loteriaItem.Codigo.ToString.Split(New [Char]() {"-"c}).GetValue(1))
                                billetin.setNumero(numeroTextBox.Text)
                                billetin.setPassword(claveTextBox.Text)
                                billetin.setPuntodeventaId(Principal.dtoLogin.getPuntodeventaId)
                                billetin.setTerminalId(Principal.dtoLogin.getTerminalId)
                                ' The current trace is copied into the request before
                                ' Principal.traceUp is called, so this sale carries the value as
                                ' it was before the call.
                                billetin.setTrace(Principal.trace)
                                Principal.traceUp()
                                ' The value piece is cut again at "." to keep only the integer
                                ' part, so "5000.00" becomes "5000" for the request and the
                                ' confirmation text.
                                billetin.setValor(loteriaItem.Codigo.ToString.Split(New [Char]() {"-"c}).GetValue(2).ToString.Split(New [Char]() {"."c}).GetValue(0))

                                Dim result As Object = MsgBox("Comprará la Loteria " & billetin.getNombre & " el Numero " & billetin.getNumero & " de la Serie " & billetin.getSerie & " $ " & billetin.getValor & ", Esta seguro ? ", MsgBoxStyle.OkCancel, "Confirmacion de Recarga")

                                If result = DialogResult.OK Then
                                    billetout = bip.saleLoteria(billetin)
                                    ' Only status "00" counts as a sale. Any other status shows
                                    ' the server's message, and no receipt is made.
                                    If billetout.getEstado.Equals("00") Then
                                        tiquete.Id = billetout.getIdTransaccion
                                        Principal.dtoLogin.setClave(celularTextBox.Text)
                                        tiquete.Intrucciones = "---------------"


                                        ' When the login's billing flag is "1", an invoice header
                                        ' from co.resolucion is put in front of the receipt. If
                                        ' that call returns Nothing, the header gets no invoice
                                        ' lines.
                                        If Principal.dtoLogin.getFacturacion.Equals("1") Then
                                            Dim co As New com.bridator.obdarix.Comunes(Principal.host, Principal.port)
                                            Dim resolucion = co.resolucion(Principal.dtoLogin, billetout.getIdTransaccion, "", billetin.getValor, "900")
                                            If Not resolucion Is Nothing Then
                                                tiquete.Encabezado = resolucion.getEncabezado & "" & vbLf & vbCr & resolucion.getResolucion & "" & vbLf & vbCr & vbLf & vbCr & "No. Factura de Venta No. " & resolucion.getTirilla & "" & vbLf & vbCr & "VENTA DE MEDIOS DE PAGO" & vbLf & vbCr & vbLf & vbCr
                                            End If
                                        End If


                                        ' This appends, so the lottery title comes after any
                                        ' invoice header set just above.
                                        tiquete.Encabezado &= vbLf & vbCr & "LOTERIA EN LINEA"
                                        tiquete.Cuerpo = DateTime.Now

                                        tiquete.Loteria = billetin.getNombre
                                        tiquete.Numero = billetin.getNumero
                                        ' Number and series are also stored spelled out digit by
                                        ' digit through Letras, so "0427" is printed as "CERO
                                        ' CUATRO DOS SIETE ".
                                        tiquete.NumeroStr = Letras(billetin.getNumero)

                                        tiquete.Serie = billetin.getSerie
                                        tiquete.SerieStr = Letras(billetin.getSerie)

                                        tiquete.Sorteo = billetin.getNumSorteo
                                        tiquete.FechaSorteo = billetin.getFecha
                                        tiquete.Valor = billetin.getValor
                                        ' Fraction and the alphanumeric series come from the
                                        ' server reply, while the other receipt fields come from
                                        ' the request.
                                        tiquete.Fraccion = billetout.getFraccion
                                        tiquete.SerieAlfanumerica = billetout.getIdTransaccionGana
                                        MsgBox("Transaccion Exitosa, Id transaccion : " & billetout.getIdTransaccion)

                                        ' The embedded report is chosen before the Tiquete is
                                        ' bound as the data source. The viewer form is then shown
                                        ' and this form closes.
                                        VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.LoteriaInforme.rdlc"
                                        VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                                        VisorTiquetes.Show()
                                        Me.Close()

                                    Else
                                        MsgBox("La compra ha sido rechazada por el servidor ERR: " & billetout.getMensaje)
                                    End If
                                Else
                                    MsgBox("Ha cancelado la solicitud de compra de Loteria")
                                End If
                            Catch ex As Exception
                                Console.WriteLine(ex.StackTrace)
                                MsgBox("Ha Ocurrido un Error, Por favor verifique los datos y vuelva a intentarlo " & ex.Message)
                            End Try
                        Else
                            MsgBox("Por favor verifique su contraseña")
                        End If
                    Else
                        MsgBox("Numero de Cedula Invalida")
                    End If
                Else
                    MsgBox("Debe especificar un Numero de Celular Valido, Vuelva a intentarlo")
                    Exit Sub
                End If
            Else
                MsgBox("Debe Seleccionar una Serie a Comprar")
                Exit Sub
            End If
        Else
            MsgBox("El numero es invalido por favor vuelva intentarlo")
            Exit Sub
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    Private Sub FormSkin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LoteriaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim loteria As New com.bridator.obdarix.Loteria(Principal.host, Principal.port)
        ' consultarLoterias is called outside the Try, so an error from the service itself is not
        ' caught here.
        Dim sorteolist = loteria.consultarLoterias(Principal.dtoLogin.getTerminalId)
        Dim numeros As New ArrayList
        Dim item As ItemCombo
        Dim i As Int32
        Try
            ' An exception inside the loop, for example a Nothing list, is swallowed, and the
            ' combo gets whatever items were collected before it.
            For i = 0 To sorteolist.Length - 1
                ' The id-draw-value-date format packed into Codigo here is the one Button3_Click
                ' takes apart by index. Changing the order or the separator breaks the sale.
                item = New ItemCombo(sorteolist(i).getIdLoteria & "-" & sorteolist(i).getNumeroSorteo & "-" & sorteolist(i).getValorFraccion & "-" & sorteolist(i).getFechaSorteo, sorteolist(i).getDescripcion & "-" & sorteolist(i).getValorFraccion)
                numeros.Add(item)
            Next
        Catch ex As Exception

        End Try

        loteriaComboBox.DisplayMember = "Descripcion"
        loteriaComboBox.ValueMember = "Codigo"
        loteriaComboBox.Items.AddRange(numeros.ToArray)


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim loteria As New com.bridator.obdarix.Loteria(Principal.host, Principal.port)

        Dim billeteros() As BilleteDTO
        Dim billeteitems As New ArrayList
        Dim it1 As ItemCombo
        Dim i As Int32
        Try
            Dim loteriaItem As ItemCombo = loteriaComboBox.SelectedItem
            ' The series list is cleared before the length check, so a bad number also leaves the
            ' list empty.
            SeriesListBox1.Items.Clear()

            If numeroTextBox.Text.Length = 4 Then
                ' The full packed Codigo of the chosen draw is passed as the lottery argument,
                ' together with the point-of-sale and terminal ids.
                billeteros = loteria.consultarNumero(numeroTextBox.Text, loteriaItem.Codigo, Principal.dtoLogin.getPuntodeventaId, Principal.dtoLogin.getTerminalId)
                Try
                    For i = 0 To billeteros.Length - 1
                        ' Each series item keeps the bare series as Codigo, which Button3_Click
                        ' sends as the series. The description shows number, series and fraction.
                        it1 = New ItemCombo(billeteros(i).getSerie, "NUM: " & numeroTextBox.Text() & " SERIE: " & billeteros(i).getSerie() & " FRAC: " & billeteros(i).getFraccion)
                        billeteitems.Add(it1)
                    Next

                Catch ex As Exception

                End Try


                SeriesListBox1.DisplayMember = "Descripcion"
                SeriesListBox1.ValueMember = "Codigo"

                SeriesListBox1.Items.AddRange(billeteitems.ToArray)
            Else
                MsgBox("Numero a consultar invalido o vacio, Vuelva a intentarlo")
            End If
        Catch ex As Exception
            MsgBox("No se encontraron numeros")
        End Try

    End Sub

    Private Sub numeroTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numeroTextBox.KeyPress

        ' Only digits and backspace get through as typed keys. Every other key is marked as
        ' handled and dropped.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub celularTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles celularTextBox.KeyPress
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

    Private Sub numeroTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numeroTextBox.TextChanged

    End Sub

    Private Sub CedulaTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CedulaTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub claveTextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles claveTextBox.MouseDown, loteriaComboBox.MouseDown, numeroTextBox.MouseDown, CedulaTextBox.MouseDown, celularTextBox.MouseDown
        ' On a right click in any of the five input controls, a notice is shown.
        If e.Button = MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")

        End If
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' Spells a string digit by digit in Spanish, adding a trailing space after each word.
    ''' Characters other than 0 to 9 are skipped, and an empty string gives an empty result.
    ''' </summary>
    Public Function Letras(ByVal numero As String) As String

        Dim texto As String = ""
        Dim numeros() As Char

        numeros = numero.ToCharArray

        Dim i As Integer
        For i = 0 To numeros.Length - 1

            Select Case numeros(i)
                Case "0"
                    texto += "CERO "
                Case "1"
                    texto += "UNO "
                Case "2"
                    texto += "DOS "
                Case "3"
                    texto += "TRES "
                Case "4"
                    texto += "CUATRO "
                Case "5"
                    texto += "CINCO "
                Case "6"
                    texto += "SEIS "
                Case "7"
                    texto += "SIETE "
                Case "8"
                    texto += "OCHO "
                Case "9"
                    texto += "NUEVE "
            End Select

        Next

        Return texto

    End Function

End Class
