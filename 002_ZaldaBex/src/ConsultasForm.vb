Imports com.bridator.obdarix.dto

''' <summary>
''' Reports of the terminal's transactions. Only the reports of the products that the terminal has
''' are offered; each report fills the grid with one row class.
''' </summary>
Public Class ConsultasForm

    ''' <summary>
    ''' The product code that enables each report, and the report's name.
    ''' </summary>
    Private ReadOnly reportes As String(,) = {{"3", "Pines"}, {"4", "Lotería"}, {"1", "Recargas"}, {"15", "Recaudo de facturas"}, {"19", "Abonos Daviplata"}, {"11", "Pagos de giros"}}

    ''' <summary>
    ''' The offered reports are the rows of reportes whose product code appears among the terminal's
    ''' products. If the product query returns Nothing, the combo stays empty and the notice is
    ''' shown.
    ''' </summary>
    Private Sub ConsultasForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim com As New com.bridator.obdarix.Comunes(Principal.host, Principal.port)
        Dim productos() As TipoProductoDTO = com.consultarTipoProducto(Principal.dtoLogin)
        Dim items As New ArrayList
        If Not productos Is Nothing Then
            ' The outer loop runs over the table, so the combo follows the table's order, not the
            ' switch's. For example, products {"11","1"} list Recargas before Pagos de giros.
            For i = 0 To reportes.GetLength(0) - 1
                Dim codigo As String = reportes(i, 0)
                For Each producto As TipoProductoDTO In productos
                    If producto.getId.Equals(codigo) Then
                        items.Add(New ItemCombo(codigo, reportes(i, 1)))
                        ' Exit For stops at the first match, so a product code repeated by the
                        ' switch still adds its report once.
                        Exit For
                    End If
                Next
            Next
        End If
        ' Items are ItemCombo objects, so the combo shows each Descripcion, and Codigo is read
        ' back from SelectedItem in the handlers.
        reporteComboBox.DisplayMember = "Descripcion"
        reporteComboBox.ValueMember = "Codigo"
        reporteComboBox.Items.AddRange(items.ToArray)
        ' This check runs after the combo is filled, so the form still opens, with nothing to
        ' choose.
        If items.Count = 0 Then
            MsgBox("La terminal no tiene productos con reportes")
        End If
    End Sub

    ''' <summary>
    ''' The top-up report asks for the number whose top-ups it lists.
    ''' </summary>
    Private Sub reporteComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reporteComboBox.SelectedIndexChanged
        Dim reporte As ItemCombo = reporteComboBox.SelectedItem
        ' Only code "1", the top-up report, shows the number field; a cleared selection hides it.
        Dim recargas As Boolean = reporte IsNot Nothing AndAlso reporte.Codigo.Equals("1")
        Label2.Visible = recargas
        numeroTextBox.Visible = recargas
        ' The grid is cleared on every change, so the previous report's rows never appear under a
        ' new choice.
        DataGridView1.DataSource = Nothing
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Dim reporte As ItemCombo = reporteComboBox.SelectedItem
        ' Checks run before any call: a report must be chosen, and the top-up report needs a
        ' 10-digit number.
        If reporte Is Nothing Then
            MsgBox("Debe seleccionar un reporte")
            Return
        End If
        ' Exactly 10 characters are needed after trimming; KeyPress keeps the typed characters to
        ' digits.
        If reporte.Codigo.Equals("1") And numeroTextBox.Text.Trim.Length <> 10 Then
            MsgBox("Debe digitar el numero celular de las recargas")
            Return
        End If
        Try
            ' consultar returns Nothing, not an empty list, on a null answer, on a failed status
            ' and on an unknown code. Both Nothing and an empty list end in the same notice, with
            ' the grid cleared.
            Dim filas As IList = consultar(reporte.Codigo)
            DataGridView1.DataSource = filas
            If filas Is Nothing OrElse filas.Count = 0 Then
                MsgBox("No hay transacciones para el reporte " & reporte.Descripcion)
            End If
        Catch ex As Exception
            MsgBox("Ha Ocurrido un error " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each case calls the matching service with the logged-in user and copies every answer into a
    ''' row class, whose properties become the grid's columns.
    ''' </summary>
    Private Function consultar(ByVal codigo As String) As IList
        Dim u As UsuarioDTO = Principal.dtoLogin
        Select Case codigo
            Case "3"
                Dim pines = New com.bridator.obdarix.Pines(Principal.host, Principal.port).reporte(u)
                If pines Is Nothing Then Return Nothing
                Dim filas As New List(Of Reporte)
                For Each p As com.bridator.obdarix.dto.PinDTO In pines
                    ' In this case and the next two, null entries in the answer are skipped rather
                    ' than shown as empty rows.
                    If p IsNot Nothing Then
                        Dim fila As New Reporte
                        fila.idTransaccion = p.getIdTransaccion
                        fila.operador = p.getIdProducto
                        fila.valor = p.getValor
                        ' The pin row's date column holds the pin's expiration date.
                        fila.fecha = p.getFechaExpiracion
                        fila.estado = p.getEstado
                        filas.Add(fila)
                    End If
                Next
                Return filas
            Case "4"
                Dim billetes = New com.bridator.obdarix.Loteria(Principal.host, Principal.port).reporte(u)
                If billetes Is Nothing Then Return Nothing
                Dim filas As New List(Of LoteriaDTO)
                For Each b As BilleteDTO In billetes
                    If b IsNot Nothing Then
                        Dim fila As New LoteriaDTO
                        fila.IdTransaccion = b.getIdTransaccion
                        fila.Loteria = b.getNombre
                        fila.Numero = b.getNumero
                        fila.Valor = b.getValor
                        fila.Estado = b.getEstado
                        filas.Add(fila)
                    End If
                Next
                Return filas
            Case "1"
                ' Only the top-up report is filtered by a number: the text already checked to be
                ' 10 digits.
                Dim recargas = New com.bridator.obdarix.Recarga(Principal.host, Principal.port).reporte(u, numeroTextBox.Text.Trim)
                If recargas Is Nothing Then Return Nothing
                Dim filas As New List(Of Reporte)
                For Each r As com.bridator.obdarix.dto.RecargaDTO In recargas
                    If r IsNot Nothing Then
                        Dim fila As New Reporte
                        fila.idTransaccion = r.getTransaccion
                        fila.numero = r.getCelular
                        fila.operador = r.getOperador
                        fila.valor = r.getValor
                        ' The row's date is FechaDesde, and its state is the switch's response for
                        ' that top-up.
                        fila.fecha = r.getFechaDesde
                        fila.estado = r.getRespuesta
                        filas.Add(fila)
                    End If
                Next
                Return filas
            Case "15"
                Dim facturas = New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port).reporte(u)
                If facturas Is Nothing Then Return Nothing
                Dim filas As New List(Of FacturaDTO)
                For Each f As com.bridator.obdarix.dto.FacturaDTO In facturas
                    If f IsNot Nothing Then
                        Dim fila As New FacturaDTO
                        ' Bills use the talon as the transaction id shown in the grid.
                        fila.idTransaccion = f.getTalon
                        fila.Convenio = f.getConvenio
                        fila.Referencia1 = f.getReferencia1
                        fila.Referencia2 = f.getReferencia2
                        fila.Fecha = f.getFecha
                        fila.Valor = f.getValor
                        fila.Estado = f.getEstado
                        filas.Add(fila)
                    End If
                Next
                Return filas
            Case "19"
                Dim abonos = New com.bridator.obdarix.DaviplataAbono(Principal.host, Principal.port).consultarUltimasTransacciones(u)
                ' Here and in case "11", the first element's error code stands for the whole
                ' answer. Unless it is "00", nothing is listed, and the entries are not checked
                ' for Nothing.
                If abonos Is Nothing OrElse abonos.Length = 0 OrElse Not "00".Equals(abonos(0).getIderror) Then Return Nothing
                Dim filas As New List(Of DaviplataDTO)
                For Each a In abonos
                    Dim fila As New DaviplataDTO
                    fila.idTransaccion = a.getIdTransaccion
                    fila.descripcionProducto = a.getDescripcionProducto
                    fila.valor = a.getValor
                    fila.celular = a.getCelular
                    fila.estado = a.getEstado
                    fila.fecha = a.getFecha
                    filas.Add(fila)
                Next
                Return filas
            Case "11"
                ' Giro rows have no state column; only id, product, value, mobile and date are
                ' copied.
                Dim giros = New com.bridator.obdarix.ConsultarGirosDaviplata(Principal.host, Principal.port).consultarUltimasTransacciones(u)
                If giros Is Nothing OrElse giros.Length = 0 OrElse Not "00".Equals(giros(0).getIderror) Then Return Nothing
                Dim filas As New List(Of GirosDaviplataDTO)
                For Each g In giros
                    Dim fila As New GirosDaviplataDTO
                    fila.idTransaccion = g.getIdTransaccion
                    fila.descripcionProducto = g.getDescripcionProducto
                    fila.valor = g.getValor
                    fila.celular = g.getCelular
                    fila.fecha = g.getFecha
                    filas.Add(fila)
                Next
                Return filas
        End Select
        ' A code outside the table returns Nothing, which btnConsultar reports as a report with no
        ' transactions.
        Return Nothing
    End Function

    ''' <summary>
    ''' Typed characters other than digits and backspace are swallowed, so the number field holds
    ''' digits only.
    ''' </summary>
    Private Sub numeroTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numeroTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) = True Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closing sends nothing.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
