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

    Private Sub ConsultasForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim com As New com.bridator.obdarix.Comunes(Principal.host, Principal.port)
        Dim productos() As TipoProductoDTO = com.consultarTipoProducto(Principal.dtoLogin)
        Dim items As New ArrayList
        If Not productos Is Nothing Then
            For i = 0 To reportes.GetLength(0) - 1
                Dim codigo As String = reportes(i, 0)
                If productos.Any(Function(p) p.getId.Equals(codigo)) Then
                    items.Add(New ItemCombo(codigo, reportes(i, 1)))
                End If
            Next
        End If
        reporteComboBox.DisplayMember = "Descripcion"
        reporteComboBox.ValueMember = "Codigo"
        reporteComboBox.Items.AddRange(items.ToArray)
        If items.Count = 0 Then
            MsgBox("La terminal no tiene productos con reportes")
        End If
    End Sub

    ''' <summary>
    ''' The top-up report asks for the number whose top-ups it lists.
    ''' </summary>
    Private Sub reporteComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reporteComboBox.SelectedIndexChanged
        Dim reporte As ItemCombo = reporteComboBox.SelectedItem
        Dim recargas As Boolean = reporte IsNot Nothing AndAlso reporte.Codigo.Equals("1")
        Label2.Visible = recargas
        numeroTextBox.Visible = recargas
        DataGridView1.DataSource = Nothing
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Dim reporte As ItemCombo = reporteComboBox.SelectedItem
        If reporte Is Nothing Then
            MsgBox("Debe seleccionar un reporte")
            Return
        End If
        If reporte.Codigo.Equals("1") And numeroTextBox.Text.Trim.Length <> 10 Then
            MsgBox("Debe digitar el numero celular de las recargas")
            Return
        End If
        Try
            Dim filas As IList = consultar(reporte.Codigo)
            DataGridView1.DataSource = filas
            If filas Is Nothing OrElse filas.Count = 0 Then
                MsgBox("No hay transacciones para el reporte " & reporte.Descripcion)
            End If
        Catch ex As Exception
            MsgBox("Ha Ocurrido un error " & ex.Message)
        End Try
    End Sub

    Private Function consultar(ByVal codigo As String) As IList
        Dim u As UsuarioDTO = Principal.dtoLogin
        Select Case codigo
            Case "3"
                Dim pines = New com.bridator.obdarix.Pines(Principal.host, Principal.port).reporte(u)
                If pines Is Nothing Then Return Nothing
                Return pines.Where(Function(p) p IsNot Nothing).Select(Function(p) New Reporte With {.idTransaccion = p.getIdTransaccion, .operador = p.getIdProducto, .valor = p.getValor, .fecha = p.getFechaExpiracion, .estado = p.getEstado}).ToList()
            Case "4"
                Dim billetes = New com.bridator.obdarix.Loteria(Principal.host, Principal.port).reporte(u)
                If billetes Is Nothing Then Return Nothing
                Return billetes.Where(Function(b) b IsNot Nothing).Select(Function(b) New LoteriaDTO With {.IdTransaccion = b.getIdTransaccion, .Loteria = b.getNombre, .Numero = b.getNumero, .Valor = b.getValor, .Estado = b.getEstado}).ToList()
            Case "1"
                Dim recargas = New com.bridator.obdarix.Recarga(Principal.host, Principal.port).reporte(u, numeroTextBox.Text.Trim)
                If recargas Is Nothing Then Return Nothing
                Return recargas.Where(Function(r) r IsNot Nothing).Select(Function(r) New Reporte With {.idTransaccion = r.getTransaccion, .numero = r.getCelular, .operador = r.getOperador, .valor = r.getValor, .fecha = r.getFechaDesde, .estado = r.getRespuesta}).ToList()
            Case "15"
                Dim facturas = New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port).reporte(u)
                If facturas Is Nothing Then Return Nothing
                Return facturas.Where(Function(f) f IsNot Nothing).Select(Function(f) New FacturaDTO With {.idTransaccion = f.getTalon, .Convenio = f.getConvenio, .Referencia1 = f.getReferencia1, .Referencia2 = f.getReferencia2, .Fecha = f.getFecha, .Valor = f.getValor, .Estado = f.getEstado}).ToList()
            Case "19"
                Dim abonos = New com.bridator.obdarix.DaviplataAbono(Principal.host, Principal.port).consultarUltimasTransacciones(u)
                If abonos Is Nothing OrElse abonos.Length = 0 OrElse Not "00".Equals(abonos(0).getIderror) Then Return Nothing
                Return abonos.Select(Function(a) New DaviplataDTO With {.idTransaccion = a.getIdTransaccion, .descripcionProducto = a.getDescripcionProducto, .valor = a.getValor, .celular = a.getCelular, .estado = a.getEstado, .fecha = a.getFecha}).ToList()
            Case "11"
                Dim giros = New com.bridator.obdarix.ConsultarGirosDaviplata(Principal.host, Principal.port).consultarUltimasTransacciones(u)
                If giros Is Nothing OrElse giros.Length = 0 OrElse Not "00".Equals(giros(0).getIderror) Then Return Nothing
                Return giros.Select(Function(g) New GirosDaviplataDTO With {.idTransaccion = g.getIdTransaccion, .descripcionProducto = g.getDescripcionProducto, .valor = g.getValor, .celular = g.getCelular, .fecha = g.getFecha}).ToList()
        End Select
        Return Nothing
    End Function

    Private Sub numeroTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numeroTextBox.KeyPress
        If Char.IsDigit(e.KeyChar) = True Or e.KeyChar = ChrW(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
